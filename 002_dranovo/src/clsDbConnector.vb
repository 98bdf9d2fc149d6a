Imports dranovo.GardeNia
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.AccessControl

''' <summary>
''' Holds connection settings as a key/value DataTable whose row index selects the setting: row 0
''' database system, 1 database file path, 2 server name, 3 server user, 4 server password, 5 server
''' database, 6 the ACE provider flag. Each typed property reads or writes column 1 of its fixed
''' row.
''' </summary>
Public Class clsDbConnector
    'Datenbank
    Private TBL As DataTable
    ''' <summary>
    ''' Container that the XML helpers serialize. It is also replaced on every load, and the table
    ''' loaded from it becomes TBL, so ds always holds the current TBL.
    ''' </summary>
    Private ds As New DataSet("DataSet1")
    ''' <summary>
    ''' An empty ConnData builds a fresh default table; otherwise the XML text written by
    ''' ConnectionDataString is parsed and becomes the settings table.
    ''' </summary>
    Public Sub New(Optional ConnData As String = "")
        Try
            If ConnData = "" Then
                Me.TBL = New DataTable("dbdata")
                With TBL
                    ' K holds the row index as Int64. TVal has no type given, so it is a String
                    ' column and every value written to it is stored as text.
                    .Columns.Add("K", GetType(Int64))
                    .Columns.Add("TVal")
                    For j As Int32 = 0 To 5
                        ' Adds rows 0 to 5, with only K filled and TVal left null, so every getter
                        ' sees its default. Row 6 is added later by checkTableRowsCount.
                        .Rows.Add(j)
                    Next
                    .AcceptChanges()
                End With
                ' The table must sit inside ds, because XMLTblToString and XMLTblToByte write ds
                ' and not TBL directly.
                ds.Tables.Add(Me.TBL)
            Else
                Me.TBL = Me.XMLTblFromString(ConnData)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Datenbanksystem
    ''' </summary>
    Public Property DBSystem() As typDatenbank
        Get
            Try
                ' A null value means the system was never set, so Access is the default. A failed
                ' read (for example a missing row or TBL being Nothing) also falls back to Access
                ' in the catch.
                If Me.TBL.Rows(0).IsNull(1) Then
                    Return typDatenbank.Access
                Else
                    ' TVal is text, so the stored number is parsed back with CInt. A setting saved
                    ' through the setter round-trips to the same enum value.
                    Return CInt(Me.TBL.Rows(0).Item(1))
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter")
                Return typDatenbank.Access
            End Try
        End Get
        Set(ByVal myValue As typDatenbank)
            Try
                ' Widened to Int64 before storing; the String column then keeps its text form,
                ' which the getter parses.
                Dim i As Int64 = myValue
                Me.TBL.Rows(0).Item(1) = i
                Me.TBL.AcceptChanges()
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter speichern")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Servername
    ''' </summary>
    Public Property ServerName() As String
        Get
            Try
                If Me.TBL.Rows(2).IsNull(1) Then
                    Return ""
                Else
                    Return Me.TBL.Rows(2).Item(1)
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter")
                Return ""
            End Try
        End Get
        Set(ByVal myValue As String)
            Try
                Me.TBL.Rows(2).Item(1) = myValue
                Me.TBL.AcceptChanges()
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter speichern")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Serverdatenbank
    ''' </summary>
    Public Property ServerDatenbank() As String
        Get
            Try
                If Me.TBL.Rows(5).IsNull(1) Then
                    Return ""
                Else
                    Return Me.TBL.Rows(5).Item(1)
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter")
                Return ""
            End Try
        End Get
        Set(ByVal myValue As String)
            Try
                Me.TBL.Rows(5).Item(1) = myValue
                Me.TBL.AcceptChanges()
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter speichern")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Serverbenutzer
    ''' </summary>
    Public Property ServerUser() As String
        Get
            Try
                If Me.TBL.Rows(3).IsNull(1) Then
                    Return ""
                Else
                    Return Me.TBL.Rows(3).Item(1)
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter")
                Return ""
            End Try
        End Get
        Set(ByVal myValue As String)
            Try
                Me.TBL.Rows(3).Item(1) = myValue
                Me.TBL.AcceptChanges()
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter speichern")
            End Try
        End Set
    End Property


    Public Property ServerPWD() As String
        Get
            Try
                If Me.TBL.Rows(4).IsNull(1) Then
                    Return ""
                Else
                    Return Me.TBL.Rows(4).Item(1)
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter")
                Return ""
            End Try
        End Get
        Set(ByVal myValue As String)
            Try
                Me.TBL.Rows(4).Item(1) = myValue
                Me.TBL.AcceptChanges()
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter speichern")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Datenbankverzeichnis
    ''' </summary>
    Public Property DatabaseDirectory() As String
        Get
            Try
                ' A null path falls back to Kasse.mdb in the application data directory. A blank
                ' or whitespace-only value is treated the same way on the next check.
                If Me.TBL.Rows(1).IsNull(1) Then
                    Return STG.DirectoryApplicationData() & "\Kasse.mdb"
                Else
                    If String.IsNullOrEmpty(Trim(TBL.Rows(1).Item(1).ToString)) Then
                        Return STG.DirectoryApplicationData() & "\Kasse.mdb"
                    Else
                        Return Me.TBL.Rows(1).Item(1)
                    End If
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter")
                ' The empty string is returned only from this failure branch, since both default
                ' branches build a non-empty path.
                Return ""
            End Try
        End Get
        Set(ByVal myValue As String)
            Try
                Me.TBL.Rows(1).Item(1) = myValue
                Me.TBL.AcceptChanges()
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter speichern")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' ACE 12.0 Provider verwenden
    ''' </summary>
    Public Property UseAce12() As Boolean
        Get
            Try
                Me.checkTableRowsCount()
                ' checkTableRowsCount runs first, so tables saved with only six rows gain row 6
                ' instead of failing on the index.
                If Me.TBL.Rows(6).IsNull(1) Then
                    Return False
                Else
                    ' Any non-zero stored value counts as true. The setter writes -1 for true and
                    ' 0 for false, so both round-trip.
                    Return CInt(Me.TBL.Rows(6).Item(1)) <> 0
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter")
                Return False
            End Try
        End Get
        Set(ByVal myValue As Boolean)
            Try
                Me.checkTableRowsCount()
                If myValue Then
                    Me.TBL.Rows(6).Item(1) = -1
                Else
                    Me.TBL.Rows(6).Item(1) = 0
                End If
                Me.TBL.AcceptChanges()
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Anmeldeparameter speichern")
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Byte form of the whole DataSet, including its schema. Its setter replaces both TBL and ds
    ''' with the parsed content.
    ''' </summary>
    Public Property ConnectionDataByte() As Byte()
        Get
            Try
                Return XMLTblToByte(TBL)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
            Return Nothing
        End Get
        Set(ByVal value As Byte())
            Try
                ' XMLTblFromByte catches its own errors and returns Nothing, so bad input leaves
                ' TBL as Nothing. After that, every getter falls into its catch branch and returns
                ' its default.
                TBL = XMLTblFromByte(value)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Text form of the same XML as ConnectionDataByte, encoded with Encoding.Default. It is the
    ''' format the constructor accepts.
    ''' </summary>
    Public Property ConnectionDataString() As String
        Get
            Try
                Return XMLTblToString(TBL)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
            Return ""
        End Get
        Set(ByVal value As String)
            Try
                TBL = XMLTblFromString(value)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Connectionstring für das aktuelle Benutzungsprofil
    ''' </summary>
    Public ReadOnly Property ConnectionString() As String
        Get
            Try
                ' Builds a provider-specific string from the stored settings. Any system not
                ' handled below returns an empty string.
                If Me.DBSystem = typDatenbank.Access Then
                    ' If the path is empty, the user picks an .mdb file. Cancelling leaves the
                    ' path unchanged, and the existence check below then reports the missing file.
                    If DatabaseDirectory = "" Then
                        Dim DlgDB As New DRABETROFileDialogManager()
                        Dim res As DialogResult = DlgDB.showOpenFileDialog({DRABETROTypeFile.mdb})
                        If res = Windows.Forms.DialogResult.OK Then
                            Me.DatabaseDirectory = DlgDB.FileName
                        End If
                    End If
                    ' The file must exist before an OLE DB string is produced; otherwise the user
                    ' is told and an empty string is returned.
                    Dim FI As New FileInfo(DatabaseDirectory)
                    If FI.Exists Then
                        ' The ACE 12.0 provider is used when the flag is set, and Jet 4.0
                        ' otherwise. Both get the same data source and Jet database password
                        ' property.
                        If Me.UseAce12 Then
                            Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DatabaseDirectory.ToString & ";Jet OLEDB:Database Password=<DB_PASSWORD>"
                        Else
                            Return "Provider=Microsoft.JET.OLEDB.4.0;Data Source=" & DatabaseDirectory.ToString & ";Jet OLEDB:Database Password=<DB_PASSWORD>"
                        End If
                    Else
                        msgDRABETRO("Datenbankdatei nicht gefunden: " & DatabaseDirectory.ToString)
                        Return ""
                    End If
                ElseIf Me.DBSystem = typDatenbank.MySQL Then
                    ' MySQL-style keywords built directly from the stored server settings. The
                    ' values are concatenated as they are, without any quoting.
                    Return "Data Source=" & ServerName & ";DATABASE=" & ServerDatenbank & ";User ID=" & ServerUser & ";Password=" & ServerPWD
                ElseIf Me.DBSystem = typDatenbank.MSSQL Then
                    ' SQL Server string with a 30-second connect timeout. The parts are built from
                    ' the same four settings as the MySQL case.
                    Return "user id=" & ServerUser & _
                                    ";password=" & ServerPWD & _
                                     ";initial catalog=" & ServerDatenbank & _
                                      ";data source=" & ServerName & ";Connect Timeout=30"
                ElseIf Me.DBSystem = typDatenbank.XML Then
                    ' For XML the "connection string" is simply the stored path.
                    Return DatabaseDirectory
                End If
                Return ""
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "DB-Verbindung")
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property ConnectionCaption() As String
        Get
            Try
                ' The caption has the form server\database for both server systems, and is the
                ' file path for Access, XML and any other system.
                If Me.DBSystem = typDatenbank.MySQL Then
                    Return ServerName & "\" & ServerDatenbank
                ElseIf Me.DBSystem = typDatenbank.MSSQL Then
                    Return ServerName & "\" & ServerDatenbank
                Else
                    Return DatabaseDirectory
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "DB-Verbindung")
                Return "-Fehler Datenbankverbindung-"
            End Try
        End Get
    End Property

    Public ReadOnly Property DataBaseName() As String
        Get
            Try
                If Me.DBSystem = typDatenbank.Access Then
                    Dim info As New FileInfo(DatabaseDirectory)
                    ' Strips the extension from the file name. For example, "Kasse.mdb" has Name
                    ' length 9 and Extension length 4, so Substring(0, 5) gives "Kasse".
                    Return info.Name.ToString.Substring(0, info.Name.Length - info.Extension.Length)
                Else
                    Return ServerDatenbank
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return "-Fehler-"
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Writes a full SQL Server backup of ServerDatenbank to BackupDir\&lt;database&gt;.bak. It
    ''' returns False if the directory is missing, the command fails, or an exception occurs.
    ''' </summary>
    Public Function BackupSQLDatabase(BackupDir As String) As Boolean
        Try
            Dim di As New IO.DirectoryInfo(BackupDir)
            If di.Exists Then
                Dim db As New clsDataOperator
                ' Closing brackets in the name are doubled inside the bracketed identifier, so a]b
                ' becomes [a]]b]. Quotes in the path are doubled inside the string literal. WITH
                ' INIT overwrites any earlier backup sets in the file.
                If Not db.executeCommand("BACKUP DATABASE  [" & Replace(Me.ServerDatenbank, "]", "]]") & "] TO DISK = '" & Replace(BackupDir & "\" & Me.ServerDatenbank & ".bak", "'", "''") & "'  WITH INIT", True) Then Return False
                ' After the backup succeeds, the current Windows user is granted full control of
                ' the .bak file.
                STG.AddFileAccess(BackupDir & "\" & Me.ServerDatenbank & ".bak", Environment.UserDomainName & "\" & Environment.UserName, FileSystemRights.FullControl)
                Return True
            Else
                Call msgDRABETRO("Das Sicherungsverzeichnis konnte nicht gefunden werden.", MsgBoxStyle.Exclamation, "SQL-Server Datensicherung")
                Return False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "DRABETRO - SQL Server Sicherung")
            Return False
        End Try
    End Function

    Public Function RestoreSQLDatabase(BackupDir As String) As Boolean
        Try
            Dim BackUpFile As String = BackupDir & "\" & Me.ServerDatenbank & ".bak"
            Dim fi As New FileInfo(BackUpFile)
            If fi.Exists Then
                Dim db As New clsDataOperator
                ' The result of switching to the simple recovery model is ignored; only the
                ' RESTORE result decides the return value.
                db.executeCommand("ALTER DATABASE [" & Replace(Me.ServerDatenbank, "]", "]]") & "] SET RECOVERY SIMPLE", True)
                ' FILE=1 restores the first backup set in the file, which is the only one when the
                ' file was written WITH INIT above. RECOVERY leaves the database online.
                Return db.executeCommand("RESTORE DATABASE  [" & Replace(Me.ServerDatenbank, "]", "]]") & "] FROM DISK = '" & Replace(BackUpFile, "'", "''") & "'  WITH FILE=1, RECOVERY", True)
            Else
                Call msgDRABETRO("Die Sicherungsdatei konnte nicht gefunden werden.", MsgBoxStyle.Exclamation, "SQL-Server Datensicherung")
                Return False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "DRABETRO - SQL Server Sicherung")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Overload that restores a named database from an explicit file path. It uses the same quoting
    ''' and steps as the overload above.
    ''' </summary>
    Public Function RestoreSQLDatabase(DataBaseName As String, BackUpFile As String) As Boolean
        Try
            Dim fi As New FileInfo(BackUpFile)
            If fi.Exists Then
                Dim db As New clsDataOperator
                db.executeCommand("ALTER DATABASE [" & Replace(DataBaseName, "]", "]]") & "] SET RECOVERY SIMPLE", True)
                Return db.executeCommand("RESTORE DATABASE  [" & Replace(DataBaseName, "]", "]]") & "] FROM DISK = '" & Replace(BackUpFile, "'", "''") & "'  WITH FILE=1, RECOVERY", True)
            Else
                Call msgDRABETRO("Die Datenbankdatei konnte nicht gefunden werden.", MsgBoxStyle.Exclamation, "SQL-Server Datenbank wiederherstellen")
                Return False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "DRABETRO - SQL Server Sicherung")
            Return False
        End Try
    End Function

    Private Function XMLTblFromString(S As String, Optional TableName As String = "dbdata") As DataTable
        Try
            ' Encoding.Default must match the encoding XMLTblToString uses, or non-ASCII setting
            ' values will not round-trip.
            Dim b() As Byte = System.Text.Encoding.Default.GetBytes(S)
            ' A fresh DataSet is created so the loaded table is owned by ds, and later writes then
            ' serialize that table.
            ds = New DataSet("DataSet1")
            Dim memstream As New MemoryStream
            memstream.Position = 0
            memstream.Write(b, 0, b.Length)
            memstream.Position = 0
            ' Prohibiting DTDs and clearing the resolver stops the reader from processing document
            ' type definitions or fetching external resources.
            Dim settings As New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Prohibit, .XmlResolver = Nothing}
            ds.ReadXml(System.Xml.XmlReader.Create(memstream, settings))
            ' Returns Nothing if the XML contains no table with this name.
            Return ds.Tables(TableName)
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "XML")
        End Try
        Return Nothing
    End Function

    Private Function XMLTblToString(T As DataTable) As String
        Try
            Dim S As String = ""
            Dim memstream As New MemoryStream()
            memstream.Position = 0
            ' WriteSchema embeds the column types, so K reads back as Int64 rather than as text.
            ds.WriteXml(memstream, XmlWriteMode.WriteSchema)
            memstream.Position = 0
            ' The array is sized to the full stream length, and the stream is read back from
            ' position 0 into it.
            Dim b(memstream.Length - 1) As Byte
            memstream.Read(b, 0, memstream.Length)
            memstream.Position = 0
            S = System.Text.Encoding.Default.GetString(b)
            Return S
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "XML")
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Byte counterpart of XMLTblFromString, with the same DataSet replacement and reader settings
    ''' but no text decoding.
    ''' </summary>
    Private Function XMLTblFromByte(bt() As Byte, Optional TableName As String = "dbdata") As DataTable
        Try
            ds = New DataSet("DataSet1")
            Dim memstream As New MemoryStream
            memstream.Position = 0
            memstream.Write(bt, 0, bt.Length)
            memstream.Position = 0
            Dim settings As New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Prohibit, .XmlResolver = Nothing}
            ds.ReadXml(System.Xml.XmlReader.Create(memstream, settings))
            Return ds.Tables(TableName)
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "XML")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Byte counterpart of XMLTblToString; it returns the raw XML bytes including the schema.
    ''' </summary>
    Private Function XMLTblToByte(T As DataTable) As Byte()
        Try
            Dim memstream As New MemoryStream
            memstream.Position = 0
            ds.WriteXml(memstream, XmlWriteMode.WriteSchema)
            memstream.Position = 0
            Dim b(memstream.Length - 1) As Byte
            memstream.Read(b, 0, memstream.Length)
            memstream.Position = 0
            Return b
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "XML")
        End Try
        Return Nothing
    End Function


    ''' <summary>
    ''' Pads the table up to seven rows, filling K with each new row index and leaving TVal null.
    ''' For example, a table with 6 rows gets one row with K = 6, and a table already holding seven
    ''' or more rows is left as it is.
    ''' </summary>
    Private Sub checkTableRowsCount()
        Try
            'Zeile 7 enthält UseAce12, also muss die Anzahl der Zeilen auf 7 erhöht werden
            Dim requiredRows As Int32 = 7
            With TBL
                If .Rows.Count < requiredRows Then
                    For newrow As Int32 = .Rows.Count To requiredRows - 1
                        TBL.Rows.Add(newrow)
                    Next
                    TBL.AcceptChanges()
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "DB-Verbindung: Tabelle Einstellungen")
        End Try
    End Sub
End Class
