Imports System.IO

''' <summary>
''' Keeps three shared settings objects that all derive from one base class. That base stores every
''' setting as a row in a DataTable, found by the setting number K and an owner number PID, with the
''' value in one of the typed columns IVal, DVal, MVal, BVal or DTVal. Typed properties pick an enum
''' key, read through a protected getConfig helper, write through a setRowConfig overload, and fill
''' in defaults when nothing is stored. Client loads its table from a serialized file, keeps a
''' backup copy and hands the same table to User, while App saves through the cash box dataset.
''' </summary>
Module CFG

#Region "Konfiguration"

    ''' <summary>
    ''' Declared without New, so it stays Nothing until assigned; its LoadDataFile is what gives
    ''' both Client and User their table.
    ''' </summary>
    Public Client As CFG.clsClientConfiguration
    ''' <summary>
    ''' Created with the module, so its constructor runs before any table is assigned;
    ''' Client.LoadDataFile therefore reads the text editor parameters again after setting User.TBL.
    ''' </summary>
    Public User As New CFG.clsUserConfiguration
    ''' <summary>
    ''' SaveToFile stays False here, so every write goes through
    ''' STG.cdCashBox.Tables.Configuration.Save instead of only accepting changes in memory.
    ''' </summary>
    Public App As New CFG.clsGlobalConfiguration

#Region "Enum clsConfiguration.typConfiguration"
    ''' <summary>
    ''' These numbers are stored in column K and, together with PID, identify a row; rows already
    ''' saved refer to them, so existing numbers must not change. The declaration order does not
    ''' follow the numbers.
    ''' </summary>
    Enum typConfiguration
        DBUpdateVersion = 0
        DBServiceMSSQL = 1
        DBServiceIndex = 2
        ''' <summary>Ein Wert aus enum typBestandsprüfung</summary>
        checkKassenBestand = 7
        ''' <summary>Wert: 0 Nein!=0  Ja </summary>
        KasseTax = 8
        ''' <summary>Wert:Double (enthalten(1), nicht enhalten (2))</summary>
        KasseTaxValue = 25
        ''' <summary>Wert: Long (ID der vorgewählten Kassa)</summary>
        DefaultCashBox = 12
        ''' <summary>Lange (ID der STMInfo Tabelle</summary>
        TemplateJournal = 14
        ''' <summary>Lange (ID der STMInfo Tabelle</summary>
        TemplateBooking = 15
        ''' <summary>Lange (ID der STMInfo Tabelle</summary>
        TemplateBookingOut = 16
        ''' <summary>Lange (ID der STMInfo Tabelle</summary>
        TemplateTurnoverByTax = 17
        ''' <summary>Lange (ID der STMInfo Tabelle</summary>
        TemplateTurnoverByAccount = 18
        ''' <summary>Lange (ID der STMInfo Tabelle</summary>
        TemplateStatistic = 24
        ''' <summary>Integer (0=false,1=true)</summary>
        DatevExport = 29

        ''' <remarks>Lange Zahl für die Lizenz dieses Programms</remarks>
        AppLC = 4
        ''' <summary>Lange Zahl mit der Kundennummer</summary>
        AppCustomer = 5
        ''' <summary>0=Nein, alle anderen Zahlen=Ja</summary>
        AppUseFTP = 13
        ''' <summary>Pfad zum Sammeln der DATEV-Exportdateien</summary>
        DatevExportFolder = 25
        ''' <summary>Lange Zahl lt. enum frmStartUp.typStartUpDesigns</summary>
        ''' <remarks>wird nicht mehr benötigt</remarks>
        DesignID = 3
        ''' <summary>0 = Nein      alle anderen Nummern = ja</summary>
        KasseEnterKey = 6
        ''' <summary>Nummer des Navigationsbildes für Kassadesign</summary>
        ''' <remarks>wird nicht mehr benötigt</remarks>
        DateRangeEditorNavImage = 9
        ''' <summary>Benutzer Konfiguration: binary enthält clsConfiguration.CashJournalParameter</summary>
        KasseDesign = 11
        ''' <summary>selektion von Kostenstellen</summary>
        CostCenterSelector = 19
        ''' <summary>Auswahl des displays aller Kostenstellenspaletten</summary>
        CostCenterGridDisplay = 20
        ''' <summary>selektion von Konten</summary>
        AccountSelector = 21
        ''' <summary>Auswahl des displays aller Kontenspaletten</summary>
        AccountGridDisplay = 22
        ''' <summary>Auswahl des displays: 1: maximierte Suchmaske, sonst Gridspalte Konto</summary>
        MainGridZeroHidden = 23
        ''' <summary>Binary Daten enthalten Benutzereinstellungen des letzten Textbearbeitungsprogrammes</summary>
        TextEditor = 27
        ''' <summary>Benutzer Konfiguration: binary enthält clsConfiguration.clsFormParameter des Stammdatenfensters</summary>
        MasterDataDesign = 30
    End Enum
#End Region


    ''' <summary>Zentrales Klassenobjekt aller applikationsweiten Einstellungen (gespeichert in STM_Datenbank -&gt; Table:stmconf)</summary>
    Public Class clsGlobalConfiguration
        Inherits CFG.clsConfiguration


        ''' <summary>BackupParameter für den Zugriff auf den Host bzw. eine instanz des Microsoft SQL Server(2000,2005,2008), bei Hoststart könnte local (127.0.0.1) die default Eigenschaft wiederspiegeln</summary>
        Property DataBaseServiceMSQL() As BackupParameterMSSQL
            Get
                ' Reads the BVal bytes of the global row (PID -1). With no row or a null value a
                ' default-constructed parameter object is returned, otherwise it is rebuilt from
                ' the bytes; after an exception the user sees a message and the result is Nothing,
                ' so callers must check for Nothing.
                Try
                    Dim typeNumber As Integer = typConfiguration.DBServiceMSSQL
                    Dim ParameterByte As Object = getConfigBinary(typeNumber)
                    If IsNothing(ParameterByte) Then
                        Return New BackupParameterMSSQL
                    Else
                        Return New BackupParameterMSSQL(DirectCast(ParameterByte, Byte()))
                    End If
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As BackupParameterMSSQL)
                ' ToByte serializes the parameter object into BVal; a Nothing value fails inside
                ' the Try, only shows a message and leaves the stored row as it was.
                Try
                    Dim typeNumber As Integer = typConfiguration.DBServiceMSSQL
                    setRowConfig(typeNumber, value.ToByte)
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")


                End Try
            End Set
        End Property

        ''' <summary>
        ''' Stored in IVal of the global row; the local starts at 0, so a missing row, a null value
        ''' and an error all give 0.
        ''' </summary>
        Property DataBaseServiceIndex() As Long
            Get
                Try
                    Dim typeNumber As Integer = typConfiguration.DBServiceIndex
                    Dim parameterLong As Long = 0
                    getConfigLong(typeNumber, parameterLong)

                    Return parameterLong
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 0
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Integer = typConfiguration.DBServiceIndex
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>Positionen im Kassabuch bestandsmässig prüfen; 0=nein, sonst ja</summary>
        Property KasseBestandschecking() As typBestandsprüfung
            Get
                ' The enum is stored as its number through the Long overload and cast back without
                ' a range check, so a missing row gives the member with value 0 and an unknown
                ' stored number gives an enum value with no named member.
                Try
                    Dim typeNumber As Long = typConfiguration.checkKassenBestand
                    Dim code As Long
                    getConfigLong(typeNumber, code)
                    Return CType(code, typBestandsprüfung)
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                    Return typBestandsprüfung.aus
                End Try
            End Get
            Set(ByVal value As typBestandsprüfung)
                Try
                    Dim typeNumber As Long = typConfiguration.checkKassenBestand
                    setRowConfig(typeNumber, CLng(value))
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                End Try
            End Set
        End Property

        ''' <summary>Gibt an ob die Einzelbuchungen des Kassabuchs Steuern enthalten zzgl der bzw exkl der Steuer</summary>
        Property KasseUseTax() As Boolean
            Get
                ' Passes PID -1 and a default of True, so the tax flag is on until a row with a
                ' non-null IVal exists; any non-zero IVal reads as True, 0 as False.
                Try
                    Dim typeNumber As Long = typConfiguration.KasseTax
                    Return getConfigBoolean(typeNumber, -1, True)
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                    Return False
                End Try
            End Get
            Set(ByVal value As Boolean)
                ' True is written as -1 and False as 0, which CBool in getConfigBoolean turns back
                ' into the same Boolean.
                Try
                    Dim typeNumber As Long = typConfiguration.KasseTax
                    Dim newValue As Long = 0
                    If value = True Then newValue = -1
                    setRowConfig(typeNumber, newValue)
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                End Try
            End Set
        End Property

        ''' <summary>enthält den Steuersatz der für das Berechnen des Nettobetrags verwendet wird</summary>
        Property DefaultTaxValue() As Double
            Get
                ' Reads DVal of the global row; with no row or a null value the result stays 0.0,
                ' the same as after an error.
                Try
                    Dim iVal As Double = 0
                    Dim typeNumber As Integer = typConfiguration.KasseTaxValue
                    getConfigDouble(typeNumber, iVal)
                    Return iVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 0
                End Try
            End Get
            Set(ByVal value As Double)
                Try
                    Dim typeNumber As Integer = typConfiguration.KasseTaxValue
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>justificationFlags für das Kassajournal im Rich-Text-Editor</summary>
        Property PrintTemplateJournalID() As Long
            Get
                ' A missing template row reads as 0, while an exception returns 1, so 0 is what
                ' callers see for a template that was never chosen.
                Try
                    Dim IVal As Long = 0
                    Dim typeNumber As Integer = typConfiguration.TemplateJournal
                    getConfigLong(typeNumber, IVal)
                    Return IVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 1
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Integer = typConfiguration.TemplateJournal
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property


        ''' <summary>justificationFlags für die Buchungsübersicht im Rich-Text-Editor</summary>
        Property PrintTemplateBookingID() As Long
            Get
                ' Same pattern as PrintTemplateJournalID: 0 when unset, 1 after an error.
                Try
                    Dim IVal As Long = 0
                    Dim typeNumber As Integer = typConfiguration.TemplateBooking
                    getConfigLong(typeNumber, IVal)
                    Return IVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 1
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Integer = typConfiguration.TemplateBooking
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>justificationFlags für die Ausgabe von Buchungsübersichten im Rich-Text-Editor</summary>
        Property PrintTemplateBookingOutID() As Long
            Get
                ' Same pattern as PrintTemplateJournalID: 0 when unset, 1 after an error.
                Try
                    Dim IVal As Long = 0
                    Dim typeNumber As Integer = typConfiguration.TemplateBookingOut
                    getConfigLong(typeNumber, IVal)
                    Return IVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 1
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Integer = typConfiguration.TemplateBookingOut
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>justificationFlags für den Umsatzsteuervorschlag im Rich-Text-Editor</summary>
        Property PrintTemplateTurnoverByTax() As Long
            Get
                ' Same pattern as PrintTemplateJournalID: 0 when unset, 1 after an error.
                Try
                    Dim IVal As Long = 0
                    Dim typeNumber As Integer = typConfiguration.TemplateTurnoverByTax
                    getConfigLong(typeNumber, IVal)
                    Return IVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 1
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Integer = typConfiguration.TemplateTurnoverByTax
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>justificationFlags für die Umsatzstatstik nach Konto im Rich-Text-Editor</summary>
        Property PrintTemplateTurnoverByAccount() As Long
            Get
                ' Same pattern as PrintTemplateJournalID: 0 when unset, 1 after an error.
                Try
                    Dim IVal As Long = 0
                    Dim typeNumber As Integer = typConfiguration.TemplateTurnoverByAccount
                    getConfigLong(typeNumber, IVal)
                    Return IVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 1
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Integer = typConfiguration.TemplateTurnoverByAccount
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>justificationFlags für die Statistik im Rich-Text-Editor</summary>
        Property PrintTemplateStatistic() As Long
            Get
                ' Same pattern as PrintTemplateJournalID: 0 when unset, 1 after an error.
                Try
                    Dim IVal As Long = 0
                    Dim typeNumber As Integer = typConfiguration.TemplateStatistic
                    getConfigLong(typeNumber, IVal)
                    Return IVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 1
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Integer = typConfiguration.TemplateStatistic
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>enthält DATEV-Export Einstellungen</summary>
        Property DatevExportSettings() As DatevExportParameter
            Get
                ' Handled like DataBaseServiceMSQL: a fresh DatevExportParameter when nothing is
                ' stored, the bytes turned back into an object otherwise, and Nothing after an
                ' exception.
                Try
                    Dim typeNumber As Integer = typConfiguration.DatevExport
                    Dim ParameterByte As Object = getConfigBinary(typeNumber)
                    If IsNothing(ParameterByte) Then
                        Return New DatevExportParameter
                    Else
                        Return New DatevExportParameter(DirectCast(ParameterByte, Byte()))
                    End If
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As DatevExportParameter)
                ' Serialized with ToByte into BVal of the global row; a Nothing value only
                ' produces a message.
                Try
                    Dim typeNumber As Integer = typConfiguration.DatevExport
                    setRowConfig(typeNumber, value.ToByte)
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                End Try
            End Set
        End Property


        ''' <summary>
        ''' Empty constructor: SaveToFile stays False, so writes are saved through the cash box
        ''' dataset, and TBL remains Nothing until it is assigned.
        ''' </summary>
        Sub New()

        End Sub
    End Class


    ''' <summary>Zentrales Klassenobjekt für kundenspezifische, lokale Einstellungen (gespeichert in ApplicationData\Drabetro Kasse\cfg.sdsbt)</summary>
    Public Class clsClientConfiguration
        Inherits CFG.clsConfiguration

        ''' <summary>
        ''' Connection to the main database, created empty in the constructor and then set up either
        ''' by InitializeDataDirectory or by ConnectToDataBaseAccess.
        ''' </summary>
        Public MainDB As clsDbConnector


        ''' <summary>
        ''' Turns on file mode, so setRowConfig only accepts changes in memory and TBL_TableNewRow
        ''' numbers new rows; the file itself is written only by Save.
        ''' </summary>
        Sub New()
            Try
                SaveToFile = True
                MainDB = New clsDbConnector("")
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Sets up the database connection at startup. A saved connection file takes priority and
        ''' its bytes are handed to MainDB. Without that file, the Access database in the
        ''' application data folder is used. When that folder does not exist, the user first sees a
        ''' dialog, and the database and help file are copied from the program folder. Returns False
        ''' only when that dialog is cancelled or an exception is shown, and True otherwise.
        ''' </summary>
        Function InitializeDataDirectory() As Boolean
            Try
                Dim configDatabase As New System.IO.FileInfo(ConnectionDataFileName)
                If configDatabase.Exists Then
                    Dim handler As New DRABETRO.FTPManager.BinaryHandler
                    MainDB.ConnectionDataByte = handler.BinaryFileToByte(configDatabase.FullName)
                Else
                    Dim DataDirectory As New System.IO.DirectoryInfo(STG.DirectoryApplicationData())
                    ' The dialog and the copying run only when the application data folder does
                    ' not exist yet.
                    If Not DataDirectory.Exists Then
                        Dim dlg As New dlgDataDIR
                        If dlg.ShowDialog = DialogResult.OK Then
                            CopyApplicationDataFile("DRABETRO Kasse.mdb")
                            CopyApplicationDataFile("Kassenbuch.sdshlp")
                        Else
                            ' Cancelling leaves MainDB without a database path and tells the
                            ' caller not to continue.
                            Return False
                        End If
                    End If
                    With MainDB
                        .DBSystem = typDatenbank.Access
                        ' The application data path is joined to file names without a separator
                        ' throughout this class, so the value of DirectoryApplicationData is
                        ' expected to end with one.
                        .DatabaseDirectory = STG.DirectoryApplicationData & "DRABETRO Kasse.mdb"
                    End With
                End If

                Return True
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Datenverzeichnis initialisieren")
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Copies one file from the program folder into the application data folder without
        ''' overwriting. An existing target makes CopyTo throw, which only shows a message naming
        ''' the file. After a successful copy the group Jeder is given full control of the new file.
        ''' </summary>
        Private Sub CopyApplicationDataFile(FName As String)
            Try
                Dim newFile As String = STG.DirectoryApplicationData() & FName
                Dim oldFile As New IO.FileInfo(STG.directoryApplication() & "\" & FName)
                oldFile.CopyTo(newFile, False)
                STG.AddFileAccess(newFile, "Jeder", Security.AccessControl.FileSystemRights.FullControl)
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Datenverzeichnis initialisieren: " + FName)
            End Try
        End Sub

        ''' <summary>
        ''' Loads the client settings table. An existing cfg.sdsbt is deserialized. If that yields
        ''' Nothing and the copy cfg_1.sdsbt exists, the main file is replaced by the copy and
        ''' loaded again. A readable main file is copied to cfg_1.sdsbt only when no copy exists, so
        ''' an existing copy is not refreshed here. Without any file, an empty table with the
        ''' stmconf columns is built from the database. In every case User gets the same table
        ''' object.
        ''' </summary>
        Sub LoadDataFile()
            Try
                Dim CfgDirFInfo As New FileInfo(ClientDataFileName)
                If CfgDirFInfo.Exists Then
                    Dim handler As New DRABETRO.FTPManager.BinaryHandler
                    TBL = DirectCast(handler.BinaryObjectFromByte(handler.BinaryFileToByte(CfgDirFInfo.FullName)), DataTable)

                    ' Kopiedatei auf Richtigkeit prüfen
                    Dim copyFinfo As New FileInfo(ClientDataFileCopyName)
                    ' Only a Nothing result leads to the restore; an exception while deserializing
                    ' goes straight to the Catch, and the copy is not used.
                    If IsNothing(TBL) Then

                        If copyFinfo.Exists Then
                            CfgDirFInfo.Delete()
                            copyFinfo.CopyTo(ClientDataFileName)
                            ' Reads the main file path again, which now holds the bytes of the
                            ' copy.
                            TBL = DirectCast(handler.BinaryObjectFromByte(handler.BinaryFileToByte(CfgDirFInfo.FullName)), DataTable)
                            msgDRABETRO("Die Datei mit der Programmkonfiguration war beschädigt und wurde mit Hilfe einer älteren Kopie wieder hergestellt.", MsgBoxStyle.Exclamation)
                        End If
                    Else
                        If Not copyFinfo.Exists Then
                            ' CopyTo does not overwrite, which is why it runs only when the Exists
                            ' check above found no copy.
                            CfgDirFInfo.CopyTo(ClientDataFileCopyName)
                            STG.AddFileAccess(ClientDataFileCopyName, "Jeder", Security.AccessControl.FileSystemRights.FullControl)

                        End If

                    End If
                Else
                    ' No settings file yet: the stmconf rows with ID=-1 supply the column layout,
                    ' and ToTable copies them into a new table that is separate from the dataset.
                    Dim dbconf As New clsDataOperator
                    dbconf.loadDaten("stmconf", "select * from stmconf where ID=-1", False)
                    Dim dv As New DataView(dbconf.DataSet1.Tables("stmconf"))
                    TBL = dv.ToTable
                End If
                ' From here Client and User share one DataTable, with their rows told apart only
                ' by PID; both objects also handle its TableNewRow event.
                User.TBL = TBL
                ' The User constructor read this value before TBL was set, so it is read again
                ' from the loaded table.
                User.TextEditorParameter = User.MyTextEditorParameter
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Lets the user pick an Access file. It then drops the current connection, points MainDB
        ''' at the chosen file and writes MainDB's connection bytes to cfgdb.sdsbt, which
        ''' InitializeDataDirectory reads on the next start. Returns True only when a file was
        ''' chosen.
        ''' </summary>
        Function ConnectToDataBaseAccess(ByVal sender As Form) As Boolean
            Try
                Dim dlg As New OpenFileDialog
                With dlg
                    .AutoUpgradeEnabled = False
                    .Filter = "MS Access Datenbank (*.mdb)|*.mdb"
                    If .ShowDialog(sender) = Windows.Forms.DialogResult.OK Then
                        ' clearCon runs only after the user has confirmed a file, so cancelling
                        ' keeps the current connection.
                        STG.clearCon()
                        MainDB.DatabaseDirectory = .FileName
                        Dim handler As New DRABETRO.FTPManager.BinaryHandler
                        handler.BinaryFileFromByte(ConnectionDataFileName, MainDB.ConnectionDataByte, True)
                        Return True
                    End If
                End With
                Return False
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Path of the saved database connection; an empty string if looking up the folder throws.
        ''' </summary>
        ReadOnly Property ConnectionDataFileName() As String
            Get
                Try
                    Return STG.DirectoryApplicationData() & "cfgdb.sdsbt"
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return String.Empty
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Path of the serialized settings table, written by Save and read by LoadDataFile.
        ''' </summary>
        ReadOnly Property ClientDataFileName() As String
            Get
                Try
                    Return STG.DirectoryApplicationData() & "cfg.sdsbt"
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return String.Empty
                End Try
            End Get
        End Property
        ''' <summary>
        ''' Path of the backup copy that LoadDataFile creates once and uses to replace an unreadable
        ''' settings file.
        ''' </summary>
        ReadOnly Property ClientDataFileCopyName() As String
            Get
                Try
                    Return STG.DirectoryApplicationData() & "cfg_1.sdsbt"
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return String.Empty
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored path. When the stored string is missing or empty, it returns the
        ''' DATEV subfolder of the application data folder instead and creates that folder if
        ''' needed. The default is not written back, so each such read checks the folder again.
        ''' </summary>
        Property DatevExportFolderPath() As String
            Get
                Try
                    Dim typeNumber As Integer = typConfiguration.KasseTaxValue
                    Dim text As String = String.Empty
                    getConfigString(typeNumber, text)
                    ' getConfigString turns a null MVal into an empty string, so a null value and
                    ' an empty value both lead to the default path.
                    If String.IsNullOrEmpty(text) Then
                        text = STG.DirectoryApplicationData() & "DATEV"
                        Dim dir As New DirectoryInfo(text)
                        If Not dir.Exists Then
                            dir.Create()
                        End If
                        Return text
                    Else
                        Return text
                    End If
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Datev-Export: Speicherpfad")
                    Return String.Empty
                End Try
            End Get
            Set(ByVal value As String)
                Try
                    Dim typeNumber As Integer = typConfiguration.KasseTaxValue
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Datev-Export: Speicherpfad")
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Raw customer bytes from BVal of the global row in the client table; Nothing when unset
        ''' or after an error.
        ''' </summary>
        Property CustomerData() As Byte()
            Get
                Try
                    Dim typeNumber As Integer = typConfiguration.AppCustomer
                    Return getConfigBinary(typeNumber)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
                Return Nothing
            End Get
            Set(ByVal value As Byte())
                Try
                    Dim typeNumber As Integer = typConfiguration.AppCustomer
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Same handling as CustomerData, for the license bytes.
        ''' </summary>
        Property AppLcData() As Byte()
            Get
                Try
                    Dim typeNumber As Integer = typConfiguration.AppLC
                    Return getConfigBinary(typeNumber)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
                Return Nothing
            End Get
            Set(ByVal value As Byte())
                Try
                    Dim typeNumber As Integer = typConfiguration.AppLC
                    setRowConfig(typeNumber, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>
        ''' The local starts at -1, so with no row or a null IVal the flag reads as True; only a
        ''' stored 0 gives False.
        ''' </summary>
        Property ActivationUseFTP() As Boolean
            Get
                Try
                    Dim typeNumber As Integer = typConfiguration.AppUseFTP
                    Dim iVal As Long = -1
                    getConfigLong(typeNumber, iVal)
                    If iVal = 0 Then
                        Return False
                    Else
                        Return True
                    End If
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                    Return False
                End Try
            End Get
            Set(ByVal value As Boolean)
                ' Writes -1 for True and 0 for False, the same encoding as the other flags.
                Try
                    Dim typeNumber As Integer = typConfiguration.AppUseFTP
                    If value = True Then
                        setRowConfig(typeNumber, -1L)
                    Else
                        setRowConfig(typeNumber, 0L)
                    End If
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Serializes the whole shared table, global and user rows together, to cfg.sdsbt and
        ''' grants the group Jeder full control. In file mode setRowConfig does not write the file,
        ''' so changes made through Client or User are lost unless this runs afterwards.
        ''' </summary>
        Sub Save()
            Try
                Dim handler As New DRABETRO.FTPManager.BinaryHandler
                handler.BinaryFileFromByte(ClientDataFileName, handler.BinaryObjectToByte(TBL), True)
                STG.AddFileAccess(ClientDataFileName, "Jeder", Security.AccessControl.FileSystemRights.FullControl)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Sub
    End Class

    ''' <summary>Zentrales Klassenobjekt für benutzerspezifische Einstellungen (gespeichert in STM_Datenbank -&gt; Table:stmconf) sind mit der ID Nummer des Users verknüpft</summary>
    Public Class clsUserConfiguration
        Inherits CFG.clsConfiguration

        ''' <summary>
        ''' Owner number passed as PID for every per-user setting; it is held as Object and
        ''' converted with CLng at each use. At -1 it is the same PID that the global rows use.
        ''' </summary>
        Private activeUserID As Object = -1
        ''' <summary>
        ''' Working copy of the text editor parameters; changes to it stay in memory until
        ''' SaveOnExit serializes it back into the table.
        ''' </summary>
        Public TextEditorParameter As CFG.clsConfiguration.TextEditorUserParameter

        ''' <summary>
        ''' Turns on file mode as in Client. TBL is not set yet when this runs, so the parameter
        ''' read here is replaced after Client.LoadDataFile.
        ''' </summary>
        Sub New()
            Try
                SaveToFile = True
                TextEditorParameter = MyTextEditorParameter
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Sub

        ''' <remarks>geben an welche Nummer von frmStartUp.DesignVs verwendet werden soll</remarks>
        Property DesignValue() As Long
            Get
                ' The default is 11: the local starts at 11, and a negative stored number is also
                ' replaced by 11, so only values of 0 and above come back. For example, a stored
                ' -3 gives 11.
                Try
                    Dim typeNumber As Integer = typConfiguration.DesignID
                    Dim DType As Long = 11
                    getConfigLong(typeNumber, DType, CLng(activeUserID))
                    If DType >= 0 Then Return DType
                    Return 11
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 11
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Long = typConfiguration.DesignID
                    setRowConfig(typeNumber, value, CLng(activeUserID))
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                End Try
            End Set
        End Property

        ''' <summary>enthält die Default Kassenboxnummer</summary>
        ReadOnly Property DefaultCashBoxID() As Long
            Get
                ' Returns 1 for a missing row, for a negative stored number and after an error; a
                ' stored 0 is returned as 0.
                Try
                    Dim typeNummer As Integer = typConfiguration.DefaultCashBox
                    Dim lVal As Long = 1
                    getConfigLong(typeNummer, lVal, CLng(activeUserID))
                    If lVal >= 0 Then Return lVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
                Return 1
            End Get
        End Property

        ''' <summary>wenn True beim Verlassen der Maske wird die letzte Eingabe als Speichern interpretiert</summary>
        Property KasseSaveByEnterKey() As Boolean
            Get
                ' The local starts at 0, so an unset flag reads as False; any non-zero value reads
                ' as True.
                Try
                    Dim typeNumber As Long = typConfiguration.KasseEnterKey
                    Dim iVal As Long = 0
                    getConfigLong(typeNumber, iVal, CLng(activeUserID))
                    If iVal = 0 Then
                        Return False
                    Else
                        Return True
                    End If
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                    Return False
                End Try
            End Get
            Set(ByVal value As Boolean)
                Try
                    Dim typeNumber As Long = typConfiguration.KasseEnterKey
                    If value = True Then
                        setRowConfig(typeNumber, -1L, CLng(activeUserID))
                    Else
                        setRowConfig(typeNumber, 0L, CLng(activeUserID))
                    End If
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                End Try
            End Set
        End Property

        Property DateRangeEditorNavigatorImage() As Long
            Get
                ' A missing row or null value gives 0.
                Dim typeNumber As Long = typConfiguration.DateRangeEditorNavImage
                Dim iDet As Long = 0
                Try
                    getConfigLong(typeNumber, iDet, CLng(activeUserID))
                    Return iDet
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 0
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Long = typConfiguration.DateRangeEditorNavImage
                    setRowConfig(typeNumber, value, CLng(activeUserID))
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                End Try
            End Set
        End Property

        Property DesignKasseSettings() As CFG.clsConfiguration.CashJournalUserParameter
            Get
                ' Reads the BVal row of the active user. No data gives default parameters; an
                ' exception gives Nothing.
                Try
                    Dim typeNumber As Integer = typConfiguration.KasseDesign
                    Dim ParameterByte As Object = getConfigBinary(typeNumber, CLng(activeUserID))
                    If IsNothing(ParameterByte) Then
                        Return New CFG.clsConfiguration.CashJournalUserParameter
                    Else
                        Return New CFG.clsConfiguration.CashJournalUserParameter(DirectCast(ParameterByte, Byte()))
                    End If
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As CFG.clsConfiguration.CashJournalUserParameter)
                Try
                    Dim typeNumber As Integer = typConfiguration.KasseDesign
                    setRowConfig(typeNumber, value.ToByte, CLng(activeUserID))
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                End Try
            End Set
        End Property

        ''' <summary>Benutzer Konfiguration des Stammdatenfensters: Fenstergröße und Tabellenlayout je Stammdatentabelle</summary>
        Property MasterDataSettings() As CFG.clsConfiguration.clsFormParameter
            Get
                ' Unlike the other byte parameters, an exception here also returns a new empty
                ' parameter object, so callers never receive Nothing.
                Try
                    Dim ParameterByte As Object = getConfigBinary(typConfiguration.MasterDataDesign, CLng(activeUserID))
                    If IsNothing(ParameterByte) Then Return New CFG.clsConfiguration.clsFormParameter
                    Return New CFG.clsConfiguration.clsFormParameter(DirectCast(ParameterByte, Byte()))
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                    Return New CFG.clsConfiguration.clsFormParameter
                End Try
            End Get
            Set(ByVal value As CFG.clsConfiguration.clsFormParameter)
                Try
                    setRowConfig(typConfiguration.MasterDataDesign, value.ToByte, CLng(activeUserID))
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Holds the stored text editor bytes; TextEditorParameter is the copy that other code
        ''' edits. Each read builds a new object, so changing a returned object has no effect unless
        ''' it is assigned back.
        ''' </summary>
        Friend Property MyTextEditorParameter() As CFG.clsConfiguration.TextEditorUserParameter
            Get
                Try
                    Dim typeNumber As Integer = typConfiguration.TextEditor
                    Dim ParameterByte As Object = getConfigBinary(typeNumber, CLng(activeUserID))
                    If IsNothing(ParameterByte) Then
                        Return New CFG.clsConfiguration.TextEditorUserParameter
                    Else
                        Return New CFG.clsConfiguration.TextEditorUserParameter(DirectCast(ParameterByte, Byte()))
                    End If
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As CFG.clsConfiguration.TextEditorUserParameter)
                Try
                    Dim typeNumber As Integer = typConfiguration.TextEditor
                    setRowConfig(typeNumber, value.ToByte, CLng(activeUserID))
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Einstellungen")
                End Try
            End Set
        End Property

        ''' <summary>Bezugsmonat bei Buchungsdatum im Format Monat/Jahr (MM-jjjj) oder Jahresdatum Jahr (jjjj)</summary>
        ''' <remarks>0 kein Bezug|1=MM-JJJJ|2=JJJJ</remarks>
        Property AccountEditorFormat() As Long
            Get
                ' Kept under the AccountSelector key for the active user; unset reads as 0.
                Try
                    Dim typeNumber As Long = typConfiguration.AccountSelector
                    Dim lVal As Long = 0
                    getConfigLong(typeNumber, lVal, CLng(activeUserID))
                    Return lVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                    Return 0
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Long = typConfiguration.AccountSelector
                    setRowConfig(typeNumber, value, CLng(activeUserID))
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                End Try
            End Set
        End Property

        ''' <summary>Bezugsmonat bei Buchungsdatum im Format Monat/Jahr (MM-jjjj) oder Jahresdatum Jahr (jjjj)</summary>
        ''' <remarks>0 kein Bezug|1=MM-JJJJ|2=JJJJ</remarks>
        Property CostCenterEditorFormat() As Long
            Get
                ' Kept under the CostCenterSelector key for the active user; unset reads as 0.
                Try
                    Dim typeNumber As Long = typConfiguration.CostCenterSelector
                    Dim lVal As Long = 0
                    getConfigLong(typeNumber, lVal, CLng(activeUserID))
                    Return lVal
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                    Return 0
                End Try
            End Get
            Set(ByVal value As Long)
                Try
                    Dim typeNumber As Long = typConfiguration.CostCenterSelector
                    setRowConfig(typeNumber, value, CLng(activeUserID))
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                End Try
            End Set
        End Property

        ''' <summary>
        ''' An unset value reads as 0 cast to TypeGridAccountDisplay; Combination is returned only
        ''' after an exception.
        ''' </summary>
        ReadOnly Property AccountGridDisplay() As TypeGridAccountDisplay
            Get
                Try
                    Dim typeNumber As Long = typConfiguration.AccountGridDisplay
                    Dim lVal As Long
                    getConfigLong(typeNumber, lVal, CLng(activeUserID))
                    Return CType(lVal, TypeGridAccountDisplay)
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                    Return TypeGridAccountDisplay.Combination
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Same handling as AccountGridDisplay, under the CostCenterGridDisplay key.
        ''' </summary>
        ReadOnly Property CostCenterGridDisplay() As TypeGridAccountDisplay
            Get
                Try
                    Dim typeNumber As Long = typConfiguration.CostCenterGridDisplay
                    Dim lVal As Long
                    getConfigLong(typeNumber, lVal, CLng(activeUserID))
                    Return CType(lVal, TypeGridAccountDisplay)
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                    Return TypeGridAccountDisplay.Combination
                End Try
            End Get
        End Property
        ''' <summary>
        ''' Defaults to True when unset; only a stored 0 gives False, and an error gives False.
        ''' </summary>
        ReadOnly Property MainGridHideZero() As Boolean
            Get
                Try
                    Dim typeNumber As Long = typConfiguration.MainGridZeroHidden
                    Return getConfigBoolean(typeNumber, CLng(activeUserID), True)
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen")
                    Return False
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Writes the in-memory TextEditorParameter back into the shared table; Client.Save must
        ''' run afterwards for the change to reach the file.
        ''' </summary>
        Sub SaveOnExit()
            Try
                ' Änderungen übernehmen
                MyTextEditorParameter = TextEditorParameter
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Sub

    End Class

    ''' <summary>Klassenobjekt zur Speicherung von anwendungsbezogenen Einstellungen</summary>
    Public Class clsConfiguration
        ''' <summary>
        ''' Settings rows with the columns ID, K, PID and the value columns IVal, DVal, MVal, BVal
        ''' and DTVal; WithEvents lets TBL_TableNewRow number new rows.
        ''' </summary>
        Public WithEvents TBL As DataTable
        ''' <summary>
        ''' True also makes TBL_TableNewRow assign IDs; False sends each write through the cash box
        ''' dataset's Save.
        ''' </summary>
        Public SaveToFile As Boolean = False ' Grobe De/Aktivierung des Speicherns in Datei

        ''' <summary>Listet alle Einstellungen auf</summary>
        Sub listTypes()
            ' Builds a two-column list of every enum number and name and exports it as XML to a
            ' file the user picks; nothing is written when the dialog is cancelled.
            Try
                Dim newTable As New DataTable("Liste")
                newTable.Columns.Add("Nummer", GetType(Long))
                newTable.Columns.Add("Bezeichnung")
                ' Each value from Enum.GetValues becomes one row holding its Integer number and
                ' its name.
                For Each typ As typConfiguration In System.Enum.GetValues(GetType(typConfiguration))
                    newTable.Rows.Add({CType(typ, Integer), typ.ToString})
                Next
                Dim dlg As New SaveFileDialog
                With dlg
                    .AutoUpgradeEnabled = False
                    If .ShowDialog = DialogResult.OK Then
                        XMLexportTable(newTable, .FileName, False)
                    End If
                End With
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Sub

        ''' <summary>Ändert den DatasetType so daß er gespeichert werden kann</summary>
        Private Sub SaveCFG()
            ' Runs after every setRowConfig. In file mode AcceptChanges only marks the rows as
            ' unchanged, and writing the file is left to clsClientConfiguration.Save.
            Try
                If SaveToFile Then
                    ' Es muss hier keine Änderung durchgeführt werden, da die DataTable einfach gespeichert wird.
                    TBL.AcceptChanges()
                Else
                    ' Global settings are saved through the cash box dataset on every write.
                    STG.cdCashBox.Tables.Configuration.Save()
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try

        End Sub

        ''' <summary>
        ''' Lookup shared by the getters: a DataView filtered on PID and K, for example "PID=-1 and
        ''' K=8", and only the first matching row is read. Val is left untouched when no row matches
        ''' or IVal is null, so whatever the caller puts into Val beforehand acts as the default.
        ''' </summary>
        Protected Sub getConfigLong(ByVal typEinstellung As Long, ByRef Val As Long, Optional ByVal PID As Long = -1)
            Try
                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                If dv.Count > 0 AndAlso Not dv(0).Row.IsNull("IVal") Then Val = CLng(dv(0)("IVal"))
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Programmeinstellungen")
            End Try
        End Sub

        ''' <summary>
        ''' A non-zero IVal reads as True and 0 as False. DefaultValue applies when there is no row
        ''' or IVal is null, but an exception returns False whatever the default is.
        ''' </summary>
        Protected Function getConfigBoolean(ByVal typEinstellung As Long, Optional ByVal PID As Long = -1, Optional ByVal DefaultValue As Boolean = False) As Boolean
            Try
                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                If dv.Count > 0 Then
                    If Not dv(0).Row.IsNull("IVal") Then
                        Return CBool(dv(0)("IVal"))
                    Else
                        Return DefaultValue
                    End If
                Else
                    Return DefaultValue
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Programmeinstellungen")
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Same lookup as getConfigLong, reading DVal; Val keeps the caller's value when the row or
        ''' value is absent.
        ''' </summary>
        Protected Sub getConfigDouble(ByVal typEinstellung As Long, ByRef Val As Double, Optional ByVal PID As Long = -1)
            Try
                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                If dv.Count > 0 Then
                    If Not dv(0).Row.IsNull("DVal") Then
                        Val = CDbl(dv(0)("DVal"))
                    End If
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Programmeinstellungen")
            End Try
        End Sub

        ''' <summary>
        ''' Unlike the other getters, a matching row with a null MVal sets Val to an empty string,
        ''' because DBNull converts to an empty string.
        ''' </summary>
        Protected Sub getConfigString(ByVal typEinstellung As Long, ByRef Val As String, Optional ByVal PID As Long = -1)
            Try
                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                If dv.Count > 0 Then
                    Val = dv(0)("MVal").ToString
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Programmeinstellungen")
            End Try
        End Sub

        ''' <summary>
        ''' Returns the BVal bytes of the first matching row, or Nothing when no row matches, the
        ''' value is null, or an exception was shown.
        ''' </summary>
        Protected Function getConfigBinary(ByVal typEinstellung As Long, Optional ByVal PID As Long = -1) As Byte()
            Try
                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                If dv.Count > 0 Then
                    Return If(dv(0).Row.IsNull("BVal"), Nothing, DirectCast(dv(0)("BVal"), Byte()))
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Programmeinstellungen")
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Same lookup pattern, reading DTVal; Val keeps the caller's value when the row or value
        ''' is absent.
        ''' </summary>
        Protected Sub getConfigDateTime(ByVal typEinstellung As Long, ByRef Val As Date, Optional ByVal PID As Long = -1)
            Try

                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                If dv.Count > 0 Then
                    If Not dv(0).Row.IsNull("DTVal") Then
                        Val = CDate(dv(0)("DTVal"))
                    End If
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Programmeinstellungen")
            End Try
        End Sub

        ''' <summary>
        ''' Writes one setting: it takes the first row matching PID and K, or creates a new row,
        ''' which raises TableNewRow and gets an ID in file mode. Only IVal and PID are written, so
        ''' the other value columns of an existing row keep their contents. A new row is added, then
        ''' SaveCFG runs. Example: setRowConfig(8, -1) on a table without K=8 adds the row K=8,
        ''' PID=-1, IVal=-1.
        ''' </summary>
        Public Sub setRowConfig(ByVal typEinstellung As Long, ByVal Val As Long, Optional ByVal PID As Long = -1)
            Try
                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                Dim ds As Data.DataRow
                If dv.Count = 0 Then
                    ds = dv.Table.NewRow
                    ' K is set only on a new row, because an existing row already matches it.
                    ds("K") = typEinstellung
                Else
                    ds = dv(0).Row
                End If
                ds("IVal") = Val
                ds("PID") = PID
                ' dv.Count is still 0 for a new row, because NewRow does not attach the row to the
                ' table until Rows.Add.
                If dv.Count = 0 Then
                    dv.Table.Rows.Add(ds)
                End If
                SaveCFG()
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen speichern (" & typEinstellung.ToString & ")")
            End Try
        End Sub

        ''' <summary>
        ''' Same write as the Long overload, storing into DVal.
        ''' </summary>
        Public Sub setRowConfig(ByVal typEinstellung As Long, ByVal Val As Double, Optional ByVal PID As Long = -1)
            Try
                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                Dim ds As Data.DataRow
                If dv.Count = 0 Then
                    ds = dv.Table.NewRow
                    ds("K") = typEinstellung
                Else
                    ds = dv(0).Row
                End If
                ds("DVal") = Val
                ds("PID") = PID
                If dv.Count = 0 Then
                    dv.Table.Rows.Add(ds)
                End If
                SaveCFG()
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen speichern (" & typEinstellung.ToString & ")")
            End Try
        End Sub

        ''' <summary>
        ''' Same write as the Long overload, storing into DTVal.
        ''' </summary>
        Public Sub setRowConfig(ByVal typEinstellung As Long, ByVal Val As Date, Optional ByVal PID As Long = -1)
            Try

                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                Dim ds As Data.DataRow
                If dv.Count = 0 Then
                    ds = dv.Table.NewRow
                    ds("K") = typEinstellung
                Else
                    ds = dv(0).Row
                End If
                ds("DTVal") = Val
                ds("PID") = PID
                If dv.Count = 0 Then
                    dv.Table.Rows.Add(ds)
                End If
                SaveCFG()
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen speichern (" & typEinstellung.ToString & ")")
            End Try
        End Sub

        ''' <summary>
        ''' Same write as the Long overload, storing into MVal.
        ''' </summary>
        Public Sub setRowConfig(ByVal typEinstellung As Long, ByVal Val As String, Optional ByVal PID As Long = -1)
            Try
                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                Dim ds As Data.DataRow
                If dv.Count = 0 Then
                    ds = dv.Table.NewRow
                    ds("K") = typEinstellung
                Else
                    ds = dv(0).Row
                End If
                ds("MVal") = Val
                ds("PID") = PID
                If dv.Count = 0 Then
                    dv.Table.Rows.Add(ds)
                End If
                SaveCFG()
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen speichern (" & typEinstellung.ToString & ")")
            End Try
        End Sub

        ''' <summary>
        ''' Same write as the Long overload, storing into BVal; the parameter properties call it
        ''' with the result of ToByte.
        ''' </summary>
        Public Sub setRowConfig(ByVal typEinstellung As Long, ByVal Val() As Byte, Optional ByVal PID As Long = -1)
            Try
                Dim dv As New DataView(TBL)
                dv.RowFilter = "PID=" & PID.ToString & " and K=" & typEinstellung.ToString
                Dim ds As Data.DataRow
                If dv.Count = 0 Then
                    ds = dv.Table.NewRow
                    ds("K") = typEinstellung
                Else
                    ds = dv(0).Row
                End If
                ds("BVal") = Val
                ds("PID") = PID
                If dv.Count = 0 Then
                    dv.Table.Rows.Add(ds)
                End If
                SaveCFG()
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen speichern (" & typEinstellung.ToString & ")")
            End Try
        End Sub


        ''' <summary>
        ''' In file mode a new row gets one more than the highest ID in the table, or 1 when max
        ''' returns DBNull because no IDs exist yet; for example, IDs 1, 2 and 5 give 6. Client and
        ''' User share one table, so both run this handler for the same row and compute the same
        ''' number. Outside file mode the ID is left unchanged.
        ''' </summary>
        Private Sub TBL_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles TBL.TableNewRow
            Try
                If SaveToFile Then
                    ' The max covers only rows already in the table; the new row is not yet among
                    ' them.
                    Dim res = TBL.Compute("max(ID)", "")
                    If IsNumeric(res) Then
                        e.Row("ID") = res + 1
                    Else
                        e.Row("ID") = 1
                    End If
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Key/value container that its base class turns into bytes and back; it is stored under
        ''' per-form keys and is the base for the text editor and cash journal parameters.
        ''' </summary>
        Public Class clsFormParameter
            Inherits dranovo.drabetroMisc.drabetroHashTableSerializer

            ''' <summary>
            ''' Default indexer: obj(key) tells whether a grid layout is stored under that key,
            ''' without reading it.
            ''' </summary>
            Default ReadOnly Property HasGridLayout(key As String) As Boolean
                Get
                    Return keyExitsts(key)
                End Get
            End Property

            ''' <summary>
            ''' Layout bytes stored under the key; Nothing is passed as the fallback, and an error
            ''' also gives Nothing.
            ''' </summary>
            Public Function GetGridLayout(key As String) As Byte()
                Try
                    Return getByteValue(key, Nothing)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Function

            Public Sub SetGridLayout(key As String, value As Byte())
                Try
                    setValue(key, value)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Sub

            Sub New()
            End Sub

            ''' <summary>
            ''' Rebuilds the contents from bytes previously produced by ToByte.
            ''' </summary>
            Sub New(ByVal V() As Byte)
                MyBase.New(V, True)
            End Sub

            ''' <summary>
            ''' Checks the fixed key dockm, the same key that DockManagerSettings reads and writes.
            ''' </summary>
            ReadOnly Property HasDockMangerSettings() As Boolean
                Get
                    Return keyExitsts("dockm")
                End Get
            End Property

            Property DockManagerSettings() As Byte()
                Get
                    Try
                        Return getByteValue("dockm", Nothing)
                    Catch ex As Exception
                        msgDRABETRO(ex.Message)
                        Return Nothing
                    End Try
                End Get
                Set(ByVal value As Byte())
                    Try
                        setValue("dockm", value)
                    Catch ex As Exception
                        msgDRABETRO(ex.Message)
                    End Try
                End Set
            End Property

            ''' <summary>
            ''' A size of (-1, -1) marks a size that was never stored, both as the default and after
            ''' an error.
            ''' </summary>
            Public Property FormSize() As Size
                Get
                    Try
                        Dim defaultValue As New System.Drawing.Size(-1, -1)
                        Return getSizeValue("FSZ", defaultValue)
                    Catch ex As Exception
                        msgDRABETRO(ex.Message)
                        Return New Size(-1, -1)
                    End Try
                End Get
                Set(ByVal value As Size)
                    Try
                        setValue("FSZ", value)
                    Catch ex As Exception
                        msgDRABETRO(ex.Message)
                    End Try
                End Set
            End Property

        End Class


        ''' <summary>Parameterfestlegung für den Benutzer bezogen auf den TextEditor</summary>
        Public Class TextEditorUserParameter
            Inherits CFG.clsConfiguration.clsFormParameter


            Sub New()
            End Sub

            ''' <summary>
            ''' Both constructors forward to clsFormParameter, so an editor parameter can also hold
            ''' grid layouts, dock settings and the form size.
            ''' </summary>
            Sub New(ByVal V() As Byte)
                MyBase.New(V)
            End Sub

            ''' <summary>legt den Zoomfaktor fest</summary>
            Property ZoomValue() As Integer
                Get
                    ' Defaults to 100 when no zoom entry exists; the value is stored as Long and
                    ' narrowed back with CInt.
                    Return CInt(getLongValue("zoom", 100))
                End Get
                Set(ByVal value As Integer)
                    setValue("zoom", CLng(value))
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Cash journal layout for one user, kept under the KasseDesign key by
        ''' clsUserConfiguration.DesignKasseSettings.
        ''' </summary>
        Public Class CashJournalUserParameter
            Inherits CFG.clsConfiguration.clsFormParameter

            Sub New()
            End Sub

            Sub New(ByVal V() As Byte)
                MyBase.New(V)
            End Sub


            ''' <summary>legt fest ob die Summenzeile angezeigt wird</summary>
            Property ShowSummaryRow() As Boolean
                Get
                    Try
                        ' The summary row is shown by default; an error returns False.
                        Return getBooleanValue("summary", True)
                    Catch ex As Exception
                        msgDRABETRO(ex.Message)
                        Return False
                    End Try
                End Get
                Set(ByVal idx As Boolean)
                    Try
                        setValue("summary", idx)
                    Catch ex As Exception
                        msgDRABETRO(ex.Message)
                    End Try
                End Set
            End Property
        End Class
    End Class


#End Region

End Module
