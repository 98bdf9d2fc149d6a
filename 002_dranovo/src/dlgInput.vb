''' <summary>
''' Single-value input dialog. The selected tab decides the input type: tab 0 is the number, tab 1
''' the text. This overload leaves tab 0 selected.
''' </summary>
Public Class dlgInput
    'Base input Dialog for single line and single values (Double, TextLine, TextBlock)

    'overload for double
    Public Sub New(StartValue As Double, HeadText As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try
            With UltraNumericEditor1
                .Value = StartValue
            End With
            StartDouble = StartValue
            LabelHead.Text = HeadText

        Catch ex As Exception

            msgDRABETRO(ex.Message)

        End Try

    End Sub

    'new overloaded new sub for regular talking with object and additional type (otherwise type was missing)
    Public Sub New(StartValue As Object, HeadText As String, TP As TypeInputDialog)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try

            Select Case TP

                Case TypeInputDialog.NumericDouble
                    UltraNumericEditor1.Value = StartValue
                    StartDouble = CDbl(StartValue)
                Case TypeInputDialog.TextSingleLine
                    ' Selecting tab 1 marks the dialog as text. Without it, TypeDialog reports
                    ' NumericDouble and validation and ValueHasChanged use the number editor.
                    UltraTabControl1.Tabs(1).Selected = True
                    UltraTextEditor1.Text = CStr(StartValue)
                    StartText = CStr(StartValue)
                Case TypeInputDialog.TextMultiLine
                    UltraTabControl1.Tabs(1).Selected = True
                    With UltraTextEditor1
                        .Multiline = True
                        .Dock = DockStyle.Fill
                        .Text = CStr(StartValue)
                        StartText = CStr(StartValue)
                    End With


            End Select

            LabelHead.Text = HeadText

        Catch ex As Exception

            msgDRABETRO(ex.Message)

        End Try

    End Sub

    Private Sub dlgInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            'set input area active
            If TypeDialog = TypeInputDialog.NumericDouble Then
                With UltraNumericEditor1
                    .FindForm()
                    .SelectAll()
                End With
            ElseIf TypeDialog = TypeInputDialog.TextSingleLine Then
                'set focus on string tab control
                UltraTextEditor1.Focus()
                UltraTextEditor1.SelectAll()
            Else
                ' Multiline only: the form becomes resizable so the filled text box can grow with
                ' it.
                With Me
                    .FormBorderStyle = FormBorderStyle.SizableToolWindow
                    Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
                End With
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    'check validation. Must be called before Showing Dialog.
    Dim UseValidation As Boolean = False

    'we check for text, not null/nothing. Double is Double, no check needed

    'check validation for text values. must be called before showing the dialog
    Public Sub EnableValidation(MessageString As String)
        Try
            UseValidation = True
            ValidationMessage = MessageString
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    Dim ValidationMessage As String = String.Empty
    ''' <summary>
    ''' Blocks OK only when validation is on and the text is empty. Whitespace-only text passes, and
    ''' numeric input is never checked.
    ''' </summary>
    Private Function CheckValidation() As Boolean
        'this should only get triggerd by string selected and emty string
        Dim ret As Boolean
        Try
            If UseValidation Then
                If TypeDialog = TypeInputDialog.TextSingleLine Or TypeDialog = TypeInputDialog.TextMultiLine Then
                    If String.IsNullOrEmpty(UltraTextEditor1.Text) Then
                        msgDRABETRO(ValidationMessage, MsgBoxStyle.Exclamation)
                        UltraTextEditor1.Focus()
                        ret = False
                        Exit Function
                    End If
                End If
            End If
            ret = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            ret = False
        End Try
        Return ret
    End Function

    Dim StartDouble As Double = 0
    Dim StartText As String = String.Empty

    ''' <summary>
    ''' Derived from the tab index, so enum values 0 and 1 must stay equal to the tab order.
    ''' TextMultiLine has no tab of its own; it is tab 1 with Multiline set, which gives 2.
    ''' </summary>
    Private ReadOnly Property TypeDialog() As TypeInputDialog
        Get
            If UltraTabControl1.SelectedTab.Index = TypeInputDialog.TextSingleLine AndAlso UltraTextEditor1.Multiline Then Return TypeInputDialog.TextMultiLine
            Return CType(UltraTabControl1.SelectedTab.Index, TypeInputDialog)
        End Get
    End Property

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        Try
            ' Returning False leaves DialogResult unset, so the dialog stays open for correction.
            If CheckValidation() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' NumericDouble and TextSingleLine double as tab indices; do not renumber them.
    ''' </summary>
    Public Enum TypeInputDialog

        NumericDouble = 0
        TextSingleLine = 1
        TextMultiLine = 2

    End Enum

    Public ReadOnly Property ValueHasChanged() As Boolean
        Get

            Dim ret As Boolean
            Try

                If TypeDialog = TypeInputDialog.NumericDouble Then
                    ret = (StartDouble <> UltraNumericEditor1.Value)
                Else
                    ret = (StartText <> UltraTextEditor1.Text)
                End If

            Catch ex As Exception
                msgDRABETRO(ex.Message)
                ' On an error the value counts as changed, so the caller does not skip a save.
                ret = True
            End Try
            Return ret

        End Get
    End Property


End Class
