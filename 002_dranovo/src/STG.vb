' Holds the application-wide shared state (database connections, the cash box data object, the
' main and auxiliary forms, the feature flags) and the startup routine that fills it. Main runs
' first: it initializes LCProvider for the active edition, shows the login dialog, applies the
' customized UI strings and loads the client configuration. Only then does it create cdCashBox and
' MainForm, run the activation checks and start the message loop. openConn, closeConn and clearCon
' manage one lazily created connection per database system, selected by
' CFG.Client.MainDB.DBSystem, and callers use oleCON or msSQLCon after openConn has returned True.
' The remaining helpers grant file-system access rules and resolve the data and program folders.
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinToolbars
Imports DRABETRO.Components
Imports SDSLC
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.AccessControl

Module STG
    ''' <summary>
    ''' Access connection shared by all callers; openConn creates it on demand, and a failed open or
    ''' clearCon resets it to Nothing.
    ''' </summary>
    Public oleCON As OleDbConnection
    ''' <summary>
    ''' SQL Server connection with the same lifecycle as oleCON; only the one matching the
    ''' configured DBSystem is ever created.
    ''' </summary>
    Public msSQLCon As SqlConnection
    ''' <summary>
    ''' Created in Main after the data file is loaded; StatisticParameter.SubjectCaption reads the
    ''' selected cash box caption from it.
    ''' </summary>
    Public cdCashBox As clsDataCashBox
    Public MainForm As Kasse
    Public LogForm As dlgLogin
    Public MasterData As frmMasterData
    Public StatisticAnalyzer As frmStatistic
    Public ListingAnalyzer As frmListing
    Public ExportDatev As dlgDATEV
    Public AppFeatures As New dranoVoModule
    Public FileDialogManager As New dranovo.GardeNia.DRABETROFileDialogManager
    Public frmGrid As frmGridEditor = Nothing



    Public Sub Main()
        Try
            ' The edition flag decides which application type LCProvider is initialized with; the
            ' second argument is the same in both branches.
            If AppFeatures.EditionZalneTia Then
                LCProvider.InitializeLC(TypDrabetroApplication.ZalneTia, 1)
            Else
                LCProvider.InitializeLC(TypDrabetroApplication.Kasse, 1)
            End If

            ' The login dialog is shown and refreshed before the configuration work below, so it
            ' is painted right away while the UI thread is still busy with startup.
            LogForm = New dlgLogin
            LogForm.Show()
            LogForm.Refresh()
            LogForm.BringToFront()

            setCustomizedStrings()
            CFG.Client = New CFG.clsClientConfiguration
            ' If the data directory cannot be initialized, the application exits without ever
            ' creating the main form or the cash box data.
            If CFG.Client.InitializeDataDirectory Then
                CFG.Client.LoadDataFile()
                cdCashBox = New clsDataCashBox
                DRABETRO.Components.DesignManager.RuntimeDesigner.setStyle(CFG.User.DesignValue, True)
                MainForm = New Kasse

                ' With AppLcData present, checkAppLC runs directly; otherwise CheckRows decides
                ' between the activation prompt and the edition-specific check.
                If Not IsNothing(CFG.Client.AppLcData) Then
                    dranovo.MyStartOperations.StartOperations.checkAppLC()
                Else
                    If Not dranovo.MyStartOperations.StartOperations.CheckRows() Then
                        ' AppLcData is checked again after CheckRows; while it is still Nothing
                        ' the main form is disabled and the activation prompt is shown, otherwise
                        ' checkAppLC runs.
                        If IsNothing(CFG.Client.AppLcData) Then
                            dranovo.MyStartOperations.StartOperations.EnableMain(False)
                            dranovo.MyStartOperations.StartOperations.showActivation("Vielen Dank dass Sie unser Produkt getestet haben. Bitte Aktivieren Sie das Programm. um es weiter nutzen zu können.")
                        Else
                            dranovo.MyStartOperations.StartOperations.checkAppLC()
                        End If
                    Else
                        ' When CheckRows returns True, only the ZalneTia edition gets
                        ' showActivationCB; other editions start without a prompt.
                        If AppFeatures.EditionZalneTia Then
                            dranovo.MyStartOperations.StartOperations.showActivationCB()
                        End If
                    End If
                End If

                ' Blocks until MainForm closes, and the application ends when Main returns.
                Application.Run(MainForm)
            Else
                Application.Exit()
            End If
        Catch ex As Exception
            ' Any startup exception is shown as a message and Main returns, so the application
            ' ends without a main form.
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds an Allow rule for the account to the folder's ACL, inherited by subfolders and files.
    ''' If the default name "Jeder" fails, the call is retried once with "Everyone", and a failure
    ''' with any other name shows the error, so the recursion stops after at most one retry.
    ''' </summary>
    Public Sub AddFolderAccess(FolderPath As String, Optional AccountName As String = "Jeder", Optional NewRights As FileSystemRights = FileSystemRights.FullControl)
        Try
            Dim oInSecurity = IO.Directory.GetAccessControl(FolderPath)

            oInSecurity.AddAccessRule(New FileSystemAccessRule(AccountName, NewRights, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow))
            IO.Directory.SetAccessControl(FolderPath, oInSecurity)
        Catch ex As Exception
            If AccountName = "Jeder" Then
                AddFolderAccess(FolderPath, "Everyone", NewRights)
            Else
                msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Sicherheit: Ordnerrechte verwalten")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as AddFolderAccess but without inheritance flags, since the rule targets a
    ''' single file. A PlatformNotSupportedException is swallowed silently, with no retry and no
    ''' message.
    ''' </summary>
    Public Sub AddFileAccess(FilePath As String, Optional AccountName As String = "Jeder", Optional ByVal NewRights As FileSystemRights = FileSystemRights.FullControl)
        Try
            Dim oInSecurity = IO.File.GetAccessControl(FilePath)

            oInSecurity.AddAccessRule(New FileSystemAccessRule(AccountName, NewRights, AccessControlType.Allow))
            IO.File.SetAccessControl(FilePath, oInSecurity)
        Catch ex As PlatformNotSupportedException
        Catch ex As Exception
            If AccountName = "Jeder" Then
                AddFileAccess(FilePath, "Everyone", NewRights)
            Else
                msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Sicherheit: Dateirechte verwalten")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Tries to open the configured connection at most twice. The first failure is silent and the
    ''' second shows the error and returns False. A DBSystem other than Access or MSSQL skips both
    ''' branches and still returns True.
    ''' </summary>
    Public Function openConn() As Boolean
        Try
            For intI As Integer = 0 To 1
                Try
                    If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                        ' The existing object is reused across calls and is only opened when not
                        ' already open, so repeated openConn calls are cheap.
                        If oleCON Is Nothing Then oleCON = New OleDbConnection(CFG.Client.MainDB.ConnectionString)
                        If oleCON.State <> ConnectionState.Open Then
                            oleCON.Open()
                        End If
                    ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                        If msSQLCon Is Nothing Then msSQLCon = New SqlConnection(CFG.Client.MainDB.ConnectionString)
                        If msSQLCon.State <> ConnectionState.Open Then
                            msSQLCon.Open()
                        End If
                    End If
                    intI = 2
                    Return True
                Catch ex As Exception
                    ' Both connections are dropped after a failure so that the second pass builds
                    ' fresh objects from the connection string instead of reusing a broken one.
                    oleCON = Nothing
                    msSQLCon = Nothing
                    If intI > 0 Then
                        msgDRABETRO(ex.Message,, "Datenbankverbindung öffnen")
                        Return False
                    End If
                End Try
            Next
            Return False
        Catch ex As Exception
            msgDRABETRO(ex.Message,, "Datenbankverbindung vorbereiten")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes the connections but keeps the objects, so a later openConn reopens the same
    ''' instances.
    ''' </summary>
    Public Sub closeConn()
        Try
            If oleCON IsNot Nothing Then
                oleCON.Close()
            End If
            If msSQLCon IsNot Nothing Then
                msSQLCon.Close()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message,, "Datenverbindung schliessen")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike closeConn, this also discards the objects, so the next openConn reads
    ''' CFG.Client.MainDB.ConnectionString again.
    ''' </summary>
    Public Sub clearCon()
        Try
            closeConn()
            oleCON = Nothing
            msSQLCon = Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message,, "Datenbankverbindung schliessen")
        End Try
    End Sub

    ''' <summary>
    ''' Guarantees a trailing backslash so callers can append file names directly, for example
    ''' "D:\Data" becomes "D:\Data\". An empty setting falls back to the built-in example folder.
    ''' </summary>
    Public Function DirectoryApplicationData() As String
        Try
            If String.IsNullOrEmpty(My.Settings.ClientDataDirectory) Then
                Return "C:\DRABETRO Beispiel\Kasse\"
            Else
                If My.Settings.ClientDataDirectory.EndsWith("\") Then
                    Return My.Settings.ClientDataDirectory
                Else
                    Return My.Settings.ClientDataDirectory & "\"
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message,, "Programmordner")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns the folder of the running executable, or an empty string after showing the error.
    ''' </summary>
    Public Function directoryApplication() As String
        Try
            Dim appFile As New IO.FileInfo(Application.ExecutablePath)
            Return appFile.Directory.ToString
        Catch ex As Exception
            msgDRABETRO(ex.Message,, "Programmordner")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Deserializes the embedded resource bytes into a DataTable and pushes each row's replacement
    ''' text into the matching Infragistics resource customizer.
    ''' </summary>
    Public Sub setCustomizedStrings()
        Try
            Dim thisStream As New IO.MemoryStream(My.Resources.UltraResourceStrings)
            Dim binHand As New DRABETRO.FTPManager.BinaryHandler
            Dim thisTable As DataTable = binHand.BinaryObjectFromByte(binHand.StreamToByte(thisStream))
            Dim thisView As New DataView(thisTable)
            Dim thisCustomizer As ResourceCustomizer
            Dim i As Integer

            ' rkey selects the target component: 0 toolbars, 1 grid, 2 Win, 3 schedule, 4 Misc, 5
            ' printing. A group with no rows leaves that component's default texts unchanged.
            thisView.RowFilter = "rkey=0"
            If thisView.Count > 0 Then
                thisCustomizer = UltraWinToolbars.Resources.Customizer
                For i = 0 To thisView.Count - 1
                    ' Column 1 holds the resource string name and column 2 the text that replaces
                    ' it.
                    thisCustomizer.SetCustomizedString(thisView.Item(i).Item(1), thisView.Item(i).Item(2))
                Next
            End If

            thisView.RowFilter = "rkey=1"
            If thisView.Count > 0 Then
                thisCustomizer = UltraWinGrid.Resources.Customizer
                For i = 0 To thisView.Count - 1
                    thisCustomizer.SetCustomizedString(thisView.Item(i).Item(1), thisView.Item(i).Item(2))
                Next
            End If

            thisView.RowFilter = "rkey=2"
            If thisView.Count > 0 Then
                thisCustomizer = Infragistics.Win.Resources.Customizer
                For i = 0 To thisView.Count - 1
                    thisCustomizer.SetCustomizedString(thisView.Item(i).Item(1), thisView.Item(i).Item(2))
                Next
            End If

            thisView.RowFilter = "rkey=3"
            If thisView.Count > 0 Then
                thisCustomizer = UltraWinSchedule.Resources.Customizer
                For i = 0 To thisView.Count - 1
                    thisCustomizer.SetCustomizedString(thisView.Item(i).Item(1), thisView.Item(i).Item(2))
                Next
            End If

            thisView.RowFilter = "rkey=4"
            If thisView.Count > 0 Then
                thisCustomizer = Infragistics.Win.Misc.Resources.Customizer
                For i = 0 To thisView.Count - 1
                    thisCustomizer.SetCustomizedString(thisView.Item(i).Item(1), thisView.Item(i).Item(2))
                Next
            End If

            thisView.RowFilter = "rkey=5"
            If thisView.Count > 0 Then
                thisCustomizer = Infragistics.Win.Printing.Resources.Customizer
                For i = 0 To thisView.Count - 1
                    thisCustomizer.SetCustomizedString(thisView.Item(i).Item(1), thisView.Item(i).Item(2))
                Next
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message,, "Anzeige-Texte")
        End Try
    End Sub

End Module
