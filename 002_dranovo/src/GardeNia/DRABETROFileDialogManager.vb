Imports System.IO
Namespace GardeNia
''' <summary>
''' DRABETRO Custom File Dialog Manager Class
''' </summary>
Public Class DRABETROFileDialogManager

#Region " Custom Variable "

    ''' <summary>
    ''' One instance keeps the result of its latest successful dialog. Every overload writes these
    ''' same fields, so results from separate calls overwrite each other.
    ''' </summary>
    Private Value As String = String.Empty
    ''' <summary>
    ''' The meaning varies by overload; see SelectedFilterIndex.
    ''' </summary>
    Private SelectedTypeIndex As Integer
    ''' <summary>
    ''' Suggested name for save dialogs, written only by the FileName setter and never changed by a
    ''' dialog.
    ''' </summary>
    Private SaveAs As String = String.Empty
    ''' <summary>
    ''' Entry i is picked by CInt of an DRABETROTypeFile value, so the order of this list must match the
    ''' numeric values of DRABETROTypeFile. Inserting or moving an entry changes the filter of every type
    ''' after it. Each entry is one "label|pattern" pair in the dialog Filter format. A type value
    ''' outside 0 to 13 fails the lookup in SystemDialogFilter.
    ''' </summary>
    Private strFT() As String = {"Alle Dateien (*.*)|*.*", _
                                 "Word-Dokument (*.doc)|*.doc", _
                                 "Word-Dokument (*.docx)|*.docx", _
                                 "Excel-Dokument (*.xls)|*.xls", _
                                 "Acrobat PDF-Datei (*.pdf)|*.pdf", _
                                 "WEB-Dokument (*.htm)|*.htm", _
                                 "WEB-Dokument (*.html)|*.html", _
                                 "RTF-Dokument (*.rtf)|*.rtf", _
                                 "TextT-Dokument (*.txt)|*.txt", _
                                 "Vorlage-Dokument TX (*.txt)|*.txt", _
                                 "Access-Datenbank (*.mdb)|*.mdb", _
                                 "Word-Vorlage (*.dot)|*.dot", _
                                 "JPG Bild-Datei (*.jpg)|*.jpg", _
                                 "XML-Datei (*.xml)|*.xml"}
#End Region

#Region " Custom ShowFileDialog Function With Type "

    Public DialogFormSize As Size = New Size(0, 0)

    '========================================================================================
    'Showing Open Dialog Functions 
    ''' <summary>
    ''' Default File Open Dialog
    ''' </summary>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog() As System.Windows.Forms.DialogResult

        Try
            ' Each call builds a new dialog, so no setting from an earlier call carries over
            ' except the suggested save name.
            Dim dia As New OpenFileDialog
            With dia
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    ' Stores the raw 1-based FilterIndex without the shift the typed overloads
                    ' apply.
                    SelectedTypeIndex = .FilterIndex
                    Return Windows.Forms.DialogResult.OK
                Else
                    ' Every non-OK result is reported as No, and exceptions also return No, so
                    ' callers cannot tell a cancel from a failure. Value and SelectedTypeIndex
                    ' keep their earlier contents in both cases.
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            ' The exception text goes to msgDRABETRO, and the method returns No instead of rethrowing.
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog
    ''' </summary>
    ''' <param name="FileTypesAllowed">DRABETROTypeFile</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal ParamArray FileTypesAllowed() As DRABETROTypeFile) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                .Filter = SystemDialogFilter(FileTypesAllowed)
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' FilterIndex is 1-based, so the chosen filter maps back to
                    ' FileTypesAllowed(FilterIndex - 1), and the stored number is that DRABETROTypeFile
                    ' value, not a position. This lookup runs before Value is set, so if it
                    ' throws, FileName keeps the earlier file and No is returned.
                    SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog
    ''' </summary>
    ''' <param name="StartFilterIndex">Start Filter Position</param>
    ''' <param name="FileTypesAllowed">DRABETROTypeFile</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal StartFilterIndex As Integer, ByVal ParamArray FileTypesAllowed() As DRABETROTypeFile) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                .Filter = SystemDialogFilter(FileTypesAllowed)
                ' StartFilterIndex is zero-based like the positions in FileTypesAllowed, and the
                ' +1 turns it into the 1-based FilterIndex, so 0 preselects the first type.
                .FilterIndex = StartFilterIndex + 1
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog
    ''' </summary>
    ''' <param name="CustomFileType">CustomFileType</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal ParamArray CustomFileType() As CustomFileType) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                .Filter = SystemDialogFilter(CustomFileType)
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    ' Here the stored number is the zero-based position in CustomFileType. The
                    ' DRABETROTypeFile overloads store the type value instead, and the default
                    ' overloads store the raw 1-based FilterIndex.
                    SelectedTypeIndex = .FilterIndex - 1
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog
    ''' </summary>
    ''' <param name="StartFilterIndex">Start Filter Position</param>
    ''' <param name="CustomFileType">CustomFileType</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal StartFilterIndex As Integer, ByVal ParamArray CustomFileType() As CustomFileType) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                .Filter = SystemDialogFilter(CustomFileType)
                ' Zero-based StartFilterIndex becomes the 1-based FilterIndex, matching the -1
                ' applied after OK.
                .FilterIndex = StartFilterIndex + 1
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    SelectedTypeIndex = .FilterIndex - 1
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog
    ''' </summary>
    ''' <param name="CustomFilterDRABETRO">String</param>
    ''' <param name="CustomCaptionDRABETRO">String</param>
    ''' <param name="CustomFilterSys">String</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal CustomFilterDRABETRO As String, ByVal CustomCaptionDRABETRO As String, ByVal CustomFilterSys As String) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                ' The string becomes the Filter as given, so it must already be in "label|pattern"
                ' pairs. SelectedTypeIndex is not updated here, so SelectedFilterIndex still
                ' reports the previous dialog.
                .Filter = CustomFilterSys
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    '========================================================================================
    'Showing Open Owner Form Dialog Functions
    ''' <summary>
    ''' Default File Open Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal OwnerForm As Form) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                ' The owner form makes the dialog modal to that form; otherwise these overloads
                ' behave like the ones without an owner.
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    ' Raw 1-based FilterIndex, as in the overload without owner.
                    SelectedTypeIndex = .FilterIndex
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="FileTypesAllowed">DRABETROTypeFile</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal OwnerForm As Form, ByVal ParamArray FileTypesAllowed() As DRABETROTypeFile) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                .Filter = SystemDialogFilter(FileTypesAllowed)
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    ' Same lookup as without an owner: the stored number is the DRABETROTypeFile value,
                    ' and a failed lookup leaves Value unchanged.
                    SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="StartFilterIndex">Start Filter Position</param>
    ''' <param name="FileTypesAllowed">DRABETROTypeFile</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal OwnerForm As Form, ByVal StartFilterIndex As Integer, ByVal ParamArray FileTypesAllowed() As DRABETROTypeFile) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                .Filter = SystemDialogFilter(FileTypesAllowed)
                .FilterIndex = StartFilterIndex + 1
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    ' Maps the 1-based FilterIndex back into FileTypesAllowed, so StartFilterIndex
                    ' and the stored type refer to the same list.
                    SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="CustomFileType">CustomFileType</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal OwnerForm As Form, ByVal ParamArray CustomFileType() As CustomFileType) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                .Filter = SystemDialogFilter(CustomFileType)
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    ' Zero-based position in CustomFileType.
                    SelectedTypeIndex = .FilterIndex - 1
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="StartFilterIndex">Start Filter Position</param>
    ''' <param name="CustomFileType">CustomFileType</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal OwnerForm As Form, ByVal StartFilterIndex As Integer, ByVal ParamArray CustomFileType() As CustomFileType) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                .Filter = SystemDialogFilter(CustomFileType)
                .FilterIndex = StartFilterIndex + 1
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    SelectedTypeIndex = .FilterIndex - 1
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Open Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="CustomFilterDRABETRO">String</param>
    ''' <param name="CustomCaptionDRABETRO">String</param>
    ''' <param name="CustomFilterSys">String</param>
    ''' <returns>DialogResult</returns>
    Public Function showOpenFileDialog(ByVal OwnerForm As Form, ByVal CustomFilterDRABETRO As String, ByVal CustomCaptionDRABETRO As String, ByVal CustomFilterSys As String) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New OpenFileDialog
            With dia
                ' Used as the Filter unchanged; SelectedTypeIndex keeps its earlier value.
                .Filter = CustomFilterSys
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function

    '========================================================================================
    'Showing Save Dialog Functions
    ''' <summary>
    ''' Default File Save Dialog
    ''' </summary>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog() As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                ' Save dialogs start with the name set through FileName; the open dialogs never
                ' use it.
                .FileName = SaveAs
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    ' Raw 1-based FilterIndex.
                    SelectedTypeIndex = .FilterIndex
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Save Dialog
    ''' </summary>
    ''' <param name="FileTypesAllowed">DRABETROTypeFile</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal ParamArray FileTypesAllowed() As DRABETROTypeFile) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                .Filter = SystemDialogFilter(FileTypesAllowed)
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' The stored number is the DRABETROTypeFile value of the chosen filter. If the
                    ' lookup throws, Value is not updated.
                    SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function

    ''' <summary>
    ''' Custom File Save Dialog
    ''' </summary>
    ''' <param name="StartFilterIndex">Start Filter Position</param>
    ''' <param name="FileTypesAllowed">DRABETROTypeFile</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal StartFilterIndex As Integer, ByVal ParamArray FileTypesAllowed() As DRABETROTypeFile) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                .Filter = SystemDialogFilter(FileTypesAllowed)
                ' Zero-based StartFilterIndex becomes the 1-based FilterIndex.
                .FilterIndex = StartFilterIndex + 1
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function

    ''' <summary>
    ''' Custom File Save Dialog
    ''' </summary>
    ''' <param name="CustomFileType">CustomFileType</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal ParamArray CustomFileType() As CustomFileType) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                .Filter = SystemDialogFilter(CustomFileType)
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    ' Zero-based position in CustomFileType, as in the open overloads.
                    SelectedTypeIndex = .FilterIndex - 1
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function

    ''' <summary>
    ''' Custom File Save Dialog
    ''' </summary>
    ''' <param name="StartFilterIndex">Start Filter Position</param>
    ''' <param name="CustomFileType">CustomFileType</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal StartFilterIndex As Integer, ByVal ParamArray CustomFileType() As CustomFileType) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                .Filter = SystemDialogFilter(CustomFileType)
                .FilterIndex = StartFilterIndex + 1
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    SelectedTypeIndex = .FilterIndex - 1
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Save Dialog
    ''' </summary>
    ''' <param name="CustomFilterDRABETRO">String</param>
    ''' <param name="CustomCaptionDRABETRO">String</param>
    ''' <param name="CustomFilterSys">String</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal CustomFilterDRABETRO As String, ByVal CustomCaptionDRABETRO As String, ByVal CustomFilterSys As String) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                ' Used as the Filter unchanged; SelectedTypeIndex keeps its earlier value.
                .Filter = CustomFilterSys
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function

    '========================================================================================
    'Showing Save Owner Form Dialog Functions
    ''' <summary>
    ''' Default File Save Dialog Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal OwnerForm As Form) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                ' The suggested name from FileName is shown in the owned save dialog as well.
                .FileName = SaveAs
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    SelectedTypeIndex = .FilterIndex
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Save Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="FileTypesAllowed">DRABETROTypeFile</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal OwnerForm As Form, ByVal ParamArray FileTypesAllowed() As DRABETROTypeFile) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                .Filter = SystemDialogFilter(FileTypesAllowed)
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    ' Same DRABETROTypeFile lookup as the save dialog without an owner.
                    SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Save Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="StartFilterIndex">Start Filter Position</param>
    ''' <param name="FileTypesAllowed">DRABETROTypeFile</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal OwnerForm As Form, ByVal StartFilterIndex As Integer, ByVal ParamArray FileTypesAllowed() As DRABETROTypeFile) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                .Filter = SystemDialogFilter(FileTypesAllowed)
                .FilterIndex = StartFilterIndex + 1
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Save Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="CustomFileType">CustomFileType</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal OwnerForm As Form, ByVal ParamArray CustomFileType() As CustomFileType) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                .Filter = SystemDialogFilter(CustomFileType)
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    ' Zero-based position in CustomFileType.
                    SelectedTypeIndex = .FilterIndex - 1
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function
    ''' <summary>
    ''' Custom File Save Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="StartFilterIndex">Start Filter Position</param>
    ''' <param name="CustomFileType">CustomFileType</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal OwnerForm As Form, ByVal StartFilterIndex As Integer, ByVal ParamArray CustomFileType() As CustomFileType) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                .Filter = SystemDialogFilter(CustomFileType)
                .FilterIndex = StartFilterIndex + 1
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    SelectedTypeIndex = .FilterIndex - 1
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function

    ''' <summary>
    ''' Custom File Save Dialog With Owner Form
    ''' </summary>
    ''' <param name="OwnerForm">Form</param>
    ''' <param name="CustomFilterDRABETRO">String</param>
    ''' <param name="CustomCaptionDRABETRO">String</param>
    ''' <param name="CustomFilterSys">String</param>
    ''' <returns>DialogResult</returns>
    Public Function showSaveFileDialog(ByVal OwnerForm As Form, ByVal CustomFilterDRABETRO As String, ByVal CustomCaptionDRABETRO As String, ByVal CustomFilterSys As String) As System.Windows.Forms.DialogResult

        Try
            Dim dia As New SaveFileDialog
            With dia
                .FileName = SaveAs
                ' Used as the Filter unchanged; SelectedTypeIndex keeps its earlier value.
                .Filter = CustomFilterSys
                If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                    Value = .FileName
                    Return Windows.Forms.DialogResult.OK
                Else
                    Return Windows.Forms.DialogResult.No
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Windows.Forms.DialogResult.No
        End Try

    End Function

    '========================================================================================
    'FUNCTION property
    ''' <summary>
    ''' Convert Multiple DRABETROTypeFile To SystemDialogFilter String
    ''' </summary>
    ''' <param name="TypesAllowed">DRABETROTypeFile</param>
    ''' <returns>SystemDialogFilter String</returns>
    Private Function SystemDialogFilter(ByVal ParamArray TypesAllowed() As DRABETROTypeFile) As String

        Try
            ' An empty list yields an empty Filter, so the dialog shows no type list.
            If TypesAllowed.Length > 0 Then
                Dim rtrnFilter As String = String.Empty
                ' When the first requested type is all, the whole result is an empty filter and
                ' any types after it are ignored, so the dialog shows no type list.
                If TypesAllowed(0) = DRABETROTypeFile.all Then
                    rtrnFilter = ""
                Else
                    For i As Integer = 0 To TypesAllowed.Length - 1
                        If i = 0 Then
                            rtrnFilter = strFT(CInt(TypesAllowed(i)))
                        Else
                            ' Pairs are joined with "|", so the Word .doc and XML entries together
                            ' give "Word-Dokument (*.doc)|*.doc|XML-Datei (*.xml)|*.xml".
                            rtrnFilter = rtrnFilter & "|" & strFT(CInt(TypesAllowed(i)))
                        End If
                    Next
                End If
                Return rtrnFilter
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ' A type value outside the list ends up here, and the caller then sets an empty
            ' Filter, so the dialog opens without a type list.
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return String.Empty
        End Try

    End Function
    ''' <summary>
    ''' Convert Multiple CustomFileType To SystemDialogFilter String
    ''' </summary>
    ''' <param name="CustomTypes">CustomFileType</param>
    ''' <returns>SystemDialogFilter String</returns>
    Private Function SystemDialogFilter(ByVal ParamArray CustomTypes() As CustomFileType) As String

        Try
            ' An empty list yields an empty Filter, as in the DRABETROTypeFile version.
            If CustomTypes.Length > 0 Then
                Dim rtrnFilter As String = String.Empty
                For i As Integer = 0 To CustomTypes.Length - 1
                    ' FileExtension must carry its leading dot because only "*" is put before it.
                    ' For example, name "Kassenbericht" with ".csv" gives "Kassenbericht
                    ' (*.csv)|*.csv". A "|" inside the name or extension breaks the label and
                    ' pattern pairing of the whole string.
                    Dim str As String = CustomTypes(i).FileTypeName + " (*" + CustomTypes(i).FileExtension + ")" + "|*" + CustomTypes(i).FileExtension
                    If i = 0 Then
                        rtrnFilter = str
                    Else
                        rtrnFilter = rtrnFilter & "|" & str
                    End If
                Next
                Return rtrnFilter
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return String.Empty
        End Try

    End Function

#End Region

#Region " General "

    ''' <summary>
    ''' Get and Set use different fields. Set only prepares the suggested name for the next save
    ''' dialog. Get returns the file chosen in the last dialog that ended with OK, or an empty
    ''' string before that, so reading right after setting does not give back the set name.
    ''' </summary>
    Public Property FileName() As String
        Get
            Return Value
        End Get
        Set(ByVal fn As String)
            SaveAs = fn
        End Set
    End Property

    ''' <summary>
    ''' The meaning depends on the last overload that ended with OK. The default dialogs store the
    ''' raw 1-based FilterIndex, DRABETROTypeFile lists store the chosen DRABETROTypeFile value, and
    ''' CustomFileType lists store the zero-based position. String-filter overloads leave it
    ''' unchanged. It is 0 before any dialog.
    ''' </summary>
    ReadOnly Property SelectedFilterIndex() As Integer
        Get
            Try
                Return SelectedTypeIndex
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return -1
            End Try
        End Get
    End Property
    ''' <summary>
    ''' The cast from Integer to the enum does no range check, so the result is a real type only
    ''' after an DRABETROTypeFile overload. After any other overload it is the stored number read as
    ''' DRABETROTypeFile.
    ''' </summary>
    ReadOnly Property SelectedFilterIndexToType() As DRABETROTypeFile
        Get
            Try
                Return CType(SelectedTypeIndex, DRABETROTypeFile)
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return DRABETROTypeFile.customfilter
            End Try
        End Get
    End Property

#End Region

End Class
End Namespace
