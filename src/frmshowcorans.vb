Imports System.Data.OleDb

''' <summary>
''' The Show Answer / View Correct Answer window: the correct answer (corans) of the current
''' question, read on the shared connection.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmshowcorans
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblcorans As System.Windows.Forms.Label
    Friend WithEvents txtcorans As System.Windows.Forms.TextBox

    Private Sub InitializeComponent()
        Me.lblcorans = New System.Windows.Forms.Label
        Me.txtcorans = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblcorans
        '
        Me.lblcorans.AutoSize = True
        Me.lblcorans.Location = New System.Drawing.Point(12, 12)
        Me.lblcorans.Name = "lblcorans"
        Me.lblcorans.Text = "Correct Answer"
        '
        'txtcorans
        '
        Me.txtcorans.Location = New System.Drawing.Point(12, 36)
        Me.txtcorans.Multiline = True
        Me.txtcorans.Name = "txtcorans"
        Me.txtcorans.ReadOnly = True
        Me.txtcorans.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtcorans.Size = New System.Drawing.Size(360, 120)
        '
        'frmshowcorans
        '
        Me.ClientSize = New System.Drawing.Size(384, 168)
        Me.Controls.Add(Me.lblcorans)
        Me.Controls.Add(Me.txtcorans)
        Me.Name = "frmshowcorans"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Correct Answer"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub frmshowcorans_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Runs on the shared connection con, which must already be open; OleDb ? placeholders are
        ' positional, so the parameter name is only a label.
        Dim cmd As New OleDbCommand("select corans from tbl_wirelesscontroller_qusans where qid=?", con)
        cmd.Parameters.AddWithValue("qid", gcurqid)
        Dim dr As OleDbDataReader = cmd.ExecuteReader()
        ' Only the first matching row is used; with no row for gcurqid the box stays empty.
        If dr.Read() Then
            txtcorans.Text = dr.Item("corans")
        End If
        ' Closed explicitly, since an open reader keeps the shared connection busy.
        dr.Close()
    End Sub

    Private Sub frmshowcorans_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        blnrevcoransopen = False
    End Sub
End Class
