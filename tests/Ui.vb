Imports System.Reflection

''' <summary>
''' Drives the real form as a user would: shows it, clicks tree nodes and answers the message
''' boxes that a click raises.
''' </summary>
Public Module Ui

    ''' <summary>Creates and shows the simulator for the question that TestDb.OpenQuestion opened.</summary>
    Public Function Open() As frmwirelesssimulator
        Dim frm As New frmwirelesssimulator
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Runs the action; each message box it raises is noted and answered with the given result.
    ''' Returns the texts of those message boxes in order.
    ''' </summary>
    Public Function Answering(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New Timer With {.Interval = 30}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.Modal AndAlso f.DialogResult = DialogResult.None Then
                        seen.Add(MessageText(f))
                        f.DialogResult = answer
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    Public Function Messages(ByVal action As Action) As List(Of String)
        Return Answering(DialogResult.OK, action)
    End Function

    ' Mono draws a message box's text itself and keeps it in a private field.
    Private Function MessageText(ByVal box As Form) As String
        Dim field As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
    End Function

    ''' <summary>Finds a tree node by its path of texts and raises the click a user makes on it.</summary>
    Public Function ClickNode(ByVal frm As frmwirelesssimulator, ByVal ParamArray path() As String) As TreeNode
        Dim nodes As TreeNodeCollection = frm.treDevices.Nodes
        Dim node As TreeNode = Nothing
        For Each text As String In path
            node = nodes.Cast(Of TreeNode).First(Function(n) n.Text.Trim() = text)
            nodes = node.Nodes
        Next
        Dim raise As MethodInfo = GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        raise.Invoke(frm.treDevices, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
        Application.DoEvents()
        Return node
    End Function

    ''' <summary>Clicks a grid cell's content, as a user clicks a link in the grid.</summary>
    Public Sub ClickCell(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Dim args As New DataGridViewCellEventArgs(column, row)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {args})
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {args})
        Application.DoEvents()
    End Sub

    ''' <summary>The values of one column of a grid, top to bottom.</summary>
    Public Function Column(ByVal grid As DataGridView, ByVal index As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(index).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Opens each page by its menu button and tree path, and checks that the page is shown with
    ''' its title label holding the expected text, and that a person can read and use it.
    ''' </summary>
    Public Sub ShowsPages(ByVal frm As frmwirelesssimulator, ByVal pages As (String(), String, String)())
        For Each p In pages
            frm.panelnav1.Controls.OfType(Of Button).First(Function(b) b.Text = p.Item1(0)).PerformClick()
            ClickNode(frm, p.Item1.Skip(1).ToArray())
            Dim title As Control = frm.Controls.Find(p.Item2, True)(0)
            Assert.True(title.Visible AndAlso Page(frm).Contains(title), String.Join(" > ", p.Item1))
            Assert.Equal(p.Item3, title.Text)
            Assert.Equal(String.Join(" > ", p.Item1) & ":", String.Join(" > ", p.Item1) & ":" & String.Join(", ", Unreadable(frm)))
        Next
    End Sub

    ''' <summary>
    ''' What keeps a person from using the page shown at the window's size: controls that overlap,
    ''' controls that their containers cut off, and fields with no caption to their left on their row.
    ''' </summary>
    Public Function Unreadable(ByVal frm As frmwirelesssimulator) As List(Of String)
        Dim leaves As New List(Of Control)
        Dim walk As Action(Of Control) = Nothing
        walk = Sub(parent)
                   For Each c As Control In parent.Controls
                       If Not c.Visible Then Continue For
                       If TypeOf c Is Panel OrElse TypeOf c Is TabControl Then
                           walk(c)
                       ElseIf c.Width > 0 AndAlso c.Height > 0 Then
                           leaves.Add(c)
                       End If
                   Next
               End Sub
        walk(Page(frm))
        Dim place As Func(Of Control, Rectangle) = Function(c) c.Parent.RectangleToScreen(c.Bounds)
        Dim problems As New List(Of String)
        For Each c As Control In leaves
            Dim seen As Rectangle = place(c)
            Dim parent As Control = c.Parent
            While parent IsNot Nothing
                seen.Intersect(parent.RectangleToScreen(parent.ClientRectangle))
                parent = parent.Parent
            End While
            If seen.Width * seen.Height < c.Width * c.Height * 9 \ 10 Then problems.Add("cut off: " & c.Name)
            For Each other As Control In leaves.Skip(leaves.IndexOf(c) + 1)
                Dim both As Rectangle = Rectangle.Intersect(place(c), place(other))
                If both.Width > 3 AndAlso both.Height > 3 Then problems.Add("overlap: " & c.Name & ", " & other.Name)
            Next
            Dim box As CheckBox = TryCast(c, CheckBox)
            Dim field As Boolean = (TypeOf c Is TextBox AndAlso Not CType(c, TextBox).Multiline) OrElse TypeOf c Is ComboBox OrElse
                (box IsNot Nothing AndAlso {"", "Enabled", "Enable"}.Contains(box.Text))
            Dim r As Rectangle = place(c)
            If field AndAlso Not leaves.Any(Function(l) (TypeOf l Is Label OrElse TypeOf l Is CheckBox) AndAlso l.Text <> "" AndAlso
                    place(l).Right <= r.Left + 4 AndAlso r.Left - place(l).Right < 420 AndAlso
                    Math.Min(place(l).Bottom, r.Bottom) - Math.Max(place(l).Top, r.Top) >= Math.Min(r.Height, l.Height) \ 2) Then
                problems.Add("no caption: " & c.Name)
            End If
        Next
        Return problems
    End Function

    ''' <summary>The content page now shown in the content host.</summary>
    Public Function Page(ByVal frm As frmwirelesssimulator) As Control
        Return frm.panelnav5.Controls.Cast(Of Control).First(Function(c) c.Visible)
    End Function

End Module
