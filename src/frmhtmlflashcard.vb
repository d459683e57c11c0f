''' <summary>
''' The Flash Card window: the question's flashcard, gstrflashcard, an HTML text.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmhtmlflashcard
    Inherits System.Windows.Forms.Form

    Friend WithEvents webflashcard As System.Windows.Forms.WebBrowser

    Private Sub InitializeComponent()
        Me.webflashcard = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'webflashcard
        '
        Me.webflashcard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webflashcard.Name = "webflashcard"
        '
        'frmhtmlflashcard
        '
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.webflashcard)
        Me.Name = "frmhtmlflashcard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Flash Card"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Shows whatever gstrflashcard holds at load time, so it must be set before the form opens; an
    ''' empty string gives a blank page.
    ''' </summary>
    Private Sub frmhtmlflashcard_Load(sender As Object, e As EventArgs) Handles Me.Load
        webflashcard.DocumentText = gstrflashcard
    End Sub

    Private Sub frmhtmlflashcard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Cleared however the window is closed.
        blnflashcardopen = False
    End Sub
End Class
