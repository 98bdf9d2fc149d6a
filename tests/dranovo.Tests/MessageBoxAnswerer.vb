Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Test helper: while it lives, every message box that the code under test opens on this thread
''' is read and closed with Answer, so that a test runs without a user and can check the message.
''' Other dialogs of Windows Forms itself (file and printer dialogs) are cancelled.
''' </summary>
Public NotInheritable Class MessageBoxAnswerer
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    ''' <summary>Typed into the next file dialog, which is then confirmed; Nothing cancels file dialogs.</summary>
    Public FileName As String
    ''' <summary>Cancels the backup dialog (the reminder when the main window closes).</summary>
    Public CancelBackupReminder As Boolean = True
    Private WithEvents Watch As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub New(Optional answer As DialogResult = DialogResult.OK)
        Me.Answer = answer
    End Sub

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text = f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Messages.Add(CStr(text?.GetValue(f)))
                f.DialogResult = Answer
            ElseIf f.Visible AndAlso f.Modal AndAlso CancelBackupReminder AndAlso TypeOf f Is dranovo.dlgBackup Then
                ' The backup reminder when the main window closes.
                f.DialogResult = DialogResult.Cancel
            ElseIf f.Visible AndAlso f.Modal AndAlso IsSystemDialog(f) Then
                Dim nameBox As ComboBox = AllControls(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                If FileName IsNot Nothing AndAlso nameBox IsNot Nothing Then
                    nameBox.Text = FileName
                    FileName = Nothing
                    Dim confirm As Button = AllControls(f).OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open")
                    f.BeginInvoke(New Action(AddressOf confirm.PerformClick))
                Else
                    f.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub

    ''' <summary>Runs Fill on the next visible modal dialog of type T on this thread.</summary>
    Public Shared Sub OnDialog(Of T As Form)(ByVal Fill As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                If f Is Nothing Then Exit Sub
                                tm.Dispose()
                                Fill(f)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>A dialog of Windows Forms itself (message box, file or printer dialog), not a window of the program.</summary>
    Public Shared Function IsSystemDialog(ByVal f As Form) As Boolean
        Return f.GetType.Assembly Is GetType(Form).Assembly AndAlso f.GetType IsNot GetType(Form)
    End Function

    Public Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) New Control() {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>The control is visible and whole inside every control it lies in, up to its window (an open popup too).</summary>
    Public Shared Function FullyShown(ByVal c As Control) As Boolean
        Dim r As Rectangle = c.RectangleToScreen(c.ClientRectangle)
        Dim p As Control = c.Parent
        Do While p IsNot Nothing
            If Not p.RectangleToScreen(p.ClientRectangle).Contains(r) Then Return False
            p = p.Parent
        Loop
        Return c.Visible AndAlso r.Width > 0 AndAlso r.Height > 0
    End Function

    ''' <summary>Opens the drop-down of a toolbar or menu tool, found by the tool's key, as a user does.</summary>
    Public Shared Function OpenTool(ByVal owner As Control, ByVal key As String) As ToolStripDropDownItem
        Dim item = AllControls(owner).OfType(Of ToolStrip).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).OfType(Of ToolStripDropDownItem).First(Function(i) i.Name = key AndAlso i.Available)
        item.ShowDropDown()
        Application.DoEvents()
        Return item
    End Function

    ''' <summary>Clicks a button as the user does, also one that cannot take the focus.</summary>
    Public Shared Sub Click(ByVal button As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(button, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Presses a key in a control, as the user does when it has the focus.</summary>
    Public Shared Sub PressKey(ByVal target As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {New KeyEventArgs(key)})
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks the toolbar or menu item of a tool, found by the tool's key, as a user does.</summary>
    Public Shared Sub ClickTool(ByVal owner As Control, ByVal key As String)
        Dim items = AllControls(owner).OfType(Of ToolStrip).SelectMany(Function(t) AllItems(t.Items))
        items.First(Function(i) i.Name = key AndAlso Not TypeOf i Is ToolStripDropDownItem OrElse i.Name = key AndAlso CType(i, ToolStripDropDownItem).DropDownItems.Count = 0).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function AllItems(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return items.Cast(Of ToolStripItem).SelectMany(Function(i) New ToolStripItem() {i}.Concat(If(TypeOf i Is ToolStripDropDownItem, AllItems(CType(i, ToolStripDropDownItem).DropDownItems), New ToolStripItem() {})))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
    End Sub
End Class
