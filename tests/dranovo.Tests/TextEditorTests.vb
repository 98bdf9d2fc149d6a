Imports System.Diagnostics
Imports System.Windows.Forms
Imports dranovo

''' <summary>The text editor frmTextEditor as the main window's "Textverarbeitung" button creates it.</summary>
Public Class TextEditorTests

    Private Shared Function NewEditor(ByVal text As String) As frmTextEditor
        Dim editor As New frmTextEditor
        editor.Show()
        editor.TextControl1.Selection.Text = text
        Application.DoEvents()
        Return editor
    End Function

    ''' <summary>Runs Answer on the next modal dialog that opens on this thread (a dialog of the program or a
    ''' file dialog of Windows Forms); a message box on the way (Mono's file dialog may say that its start
    ''' folder is missing) is confirmed.</summary>
    Private Shared Sub OnNextDialog(ByVal Answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                               If f Is Nothing Then Exit Sub
                               If f.GetType.Name = "MessageBoxForm" Then
                                   f.DialogResult = DialogResult.OK
                                   Exit Sub
                               End If
                               t.Dispose()
                               Answer(f)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers the next file dialog: picks the file type of the extension and confirms the name.</summary>
    Private Shared Sub AnswerFileDialog(ByVal file As String)
        OnNextDialog(Sub(f)
                         Dim boxes = MessageBoxAnswerer.AllControls(f).OfType(Of ComboBox).Where(Function(c) c.GetType Is GetType(ComboBox)).ToList
                         Dim types As ComboBox = boxes.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList)
                         types.SelectedIndex = types.Items.Cast(Of Object).ToList.FindIndex(Function(i) i.ToString.Contains("*" & Path.GetExtension(file)))
                         boxes.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                         MessageBoxAnswerer.AllControls(f).OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub TextverarbeitungOpensTheEditor()
        Using db As New ProgramDatabase
            EditorTools.OpenMain()
            Dim before As Integer = Application.OpenForms.OfType(Of frmTextEditor).Count
            EditorTools.Click(STG.MainForm.modTXT)
            Assert.Equal(before + 1, Application.OpenForms.OfType(Of frmTextEditor).Count)
            Dim editor As frmTextEditor = Application.OpenForms.OfType(Of frmTextEditor).Last
            Assert.True(editor.Visible AndAlso editor.TextControl1.Visible)
            editor.Close()
            EditorTools.CloseMain()
        End Using
    End Sub

    <Fact>
    Public Sub TypedTextSavesToAnRtfFileAndOpensAgain()
        Dim file As String = Path.Combine(Path.GetTempPath, "dranovo-brief-" & Guid.NewGuid.ToString("N") & ".rtf")
        Dim editor As frmTextEditor = NewEditor("Sehr geehrte Damen und Herren")
        AnswerFileDialog(file)
        MessageBoxAnswerer.ClickTool(editor, "Save")
        Assert.StartsWith("{\rtf", IO.File.ReadAllText(file))
        editor.Close()

        Dim again As frmTextEditor = NewEditor("")
        AnswerFileDialog(file)
        MessageBoxAnswerer.ClickTool(again, "Open")
        Assert.Equal("Sehr geehrte Damen und Herren", again.TextControl1.Text.TrimEnd)
        Assert.Equal(file, again.Text)
        again.Close()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SelectedTextBecomesBold()
        Using answerer As New MessageBoxAnswerer(DialogResult.No)
            Dim editor As frmTextEditor = NewEditor("fett normal")
            With editor.TextControl1.Selection
                .Start = 0
                .Length = 4
                editor.ButtonBar1.Controls.OfType(Of Button).First(Function(b) CStr(b.Tag) = "F").PerformClick()
                Assert.True(.Bold)
                .Start = 5
                .Length = 6
                Assert.False(.Bold)
            End With
            editor.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TableToolsInsertATableAndSetItsColumnWidths()
        Using answerer As New MessageBoxAnswerer(DialogResult.No)
            Dim editor As frmTextEditor = NewEditor("Tabelle:" & vbLf)
            OnNextDialog(Sub(f)
                             CType(f, dlgTableAdd).TableRows.Value = 2
                             CType(f, dlgTableAdd).TableColumns.Value = 3
                             CType(f, dlgTableAdd).cmdOK.PerformClick()
                         End Sub)
            MessageBoxAnswerer.ClickTool(editor, "addTBL")
            Dim tbl As TXTextControl.Table = editor.TextControl1.Tables.Single
            Assert.Equal({2, 3}, {tbl.Rows.Count, tbl.Columns.Count})

            editor.TextControl1.Selection.Start = tbl.Cells.GetItem(1, 1).Start
            OnNextDialog(Sub(f)
                             With CType(f, dlgTableWidth)
                                 .UltraGrid1.Rows(0).Cells("Breite").Value = 50
                                 .cmdOK.PerformClick()
                                 .cmdCancel.PerformClick()
                             End With
                         End Sub)
            MessageBoxAnswerer.ClickTool(editor, "tblColWidth")
            Assert.Equal(TXT.TXTFunctions.convertMMToTwips(50), tbl.Columns.GetItem(1).Width)
            editor.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TextTypedAfterAnEmptyLineArrivesAtTheCaret()
        Using answerer As New MessageBoxAnswerer(DialogResult.No)
            Dim editor As frmTextEditor = NewEditor("Zeile eins" & vbLf & vbLf & "Zeile drei")
            Dim box As RichTextBox = editor.TextControl1.Controls.OfType(Of RichTextBox).Single
            ' Each key arrives as WM_CHAR; the editor's Changed handler (page count) runs in between.
            For Each c As Char In "xyz"
                GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
                Application.DoEvents()
            Next
            Assert.Equal("Zeile eins" & vbLf & vbLf & "Zeile dreixyz", editor.TextControl1.Text)
            editor.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PrintingSendsTheDocumentToThePrinter()
        Using answerer As New MessageBoxAnswerer(DialogResult.No)
            Dim editor As frmTextEditor = NewEditor("Kassenbericht Dezember")
            Assert.Contains("Kassenbericht Dezember", EditorTools.Print(editor))
            editor.Close()
        End Using
    End Sub

End Class

''' <summary>Opens and removes the main window, clicks buttons; prints an editor's document with its "Drucken" tool on the PDF
''' printer of tests/printer.sh (CUPS with cups-pdf) and reads the printed PDF back with pdftotext.</summary>
Friend Module EditorTools
    Private ReadOnly PdfFolder As New Lazy(Of String)(Function() Run("bash", Path.Combine(ProgramDatabase.Root, "tests", "printer.sh")).Trim.Split(ControlChars.Lf).Last)

    Private Function Run(ByVal exe As String, ByVal args As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo(exe, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = p.StandardOutput.ReadToEnd
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
            Return output
        End Using
    End Function

    ''' <summary>Opens the main window as STG.Main does.</summary>
    Public Function OpenMain() As Kasse
        STG.MainForm = New Kasse
        STG.MainForm.Show()
        Application.DoEvents()
        Return STG.MainForm
    End Function

    ''' <summary>Closes the editors and removes the main window without closing it: closing after 16:00 opens the
    ''' backup reminder (dlgBackup), which no setting written by a test switches off here.</summary>
    Public Sub CloseMain()
        For Each editor As frmTextEditor In Application.OpenForms.OfType(Of frmTextEditor).ToList
            editor.Close()
        Next
        STG.MainForm.Dispose()
    End Sub

    ''' <summary>Clicks a button as the mouse does (also one that takes no focus, which PerformClick skips).</summary>
    Public Sub Click(ByVal button As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(button, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Public Function Print(ByVal editor As frmTextEditor) As String
        Dim folder As String = PdfFolder.Value, start As Date = Date.UtcNow
        MessageBoxAnswerer.ClickTool(editor, "Drucken")
        ' cups-pdf writes the file in place (a new job may reuse an old name): done when it ends with %%EOF.
        Dim watch As Stopwatch = Stopwatch.StartNew
        Do While watch.Elapsed.TotalSeconds < 60
            Dim pdf As String = Directory.GetFiles(folder, "*.pdf").FirstOrDefault(Function(f) File.GetLastWriteTimeUtc(f) >= start)
            If pdf IsNot Nothing AndAlso File.ReadAllText(pdf).TrimEnd.EndsWith("%%EOF") Then Return Run("pdftotext", "-layout """ & pdf & """ -")
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Loop
        Throw New TimeoutException("Kein PDF in " & folder)
    End Function
End Module
