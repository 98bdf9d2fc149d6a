''' <summary>
''' Compacts an Access database with the JRO JetEngine and keeps the compacted result as a backup
''' beside it. Both overloads do the same work. They derive a .cmp and a .bak path from the file's
''' extension and delete any stale .cmp. They then compact the source into the .cmp, copy it over
''' the .bak, grant "Jeder" full control on both files through STG.AddFileAccess and delete the
''' .cmp. The source file is left as it was. Failures are caught and their message goes to errtext
''' with a False result; the second overload also drives a four-step progress bar.
''' </summary>
Public Class AccessDatabaseCompacter
    ''' <summary>
    ''' Holds the message of the last caught exception. It is only written on failure and not
    ''' cleared by a later success, and a missing file returns False without touching it.
    ''' </summary>
    Public errtext As String
    Public Sub New()
        errtext = String.Empty
    End Sub

    Public Function WartungMSAccess(accessFileName As String, UseAce12 As Boolean) As Boolean
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim fi As System.IO.FileInfo = New System.IO.FileInfo(accessFileName)
            If fi.Exists() Then
                ' Replace swaps every occurrence of the extension text, so C:\data\kunden.mdb
                ' gives C:\data\kunden.bak here and C:\data\kunden.cmp below.
                Dim backupFileName As String = accessFileName.Replace(fi.Extension, ".bak")
                Dim compactFileName As String = accessFileName.Replace(fi.Extension, ".cmp")
                Dim engine As JRO.JetEngine = New JRO.JetEngine()

                ' A .cmp file left by an earlier run would make compacting fail.
                System.IO.File.Delete(compactFileName)
                ' UseAce12 picks the ACE 12.0 provider, otherwise Jet 4.0 is used; source and
                ' target get the same password, so the compacted file keeps it.
                If UseAce12 Then
                    engine.CompactDatabase("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & accessFileName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;Jet OLEDB:Engine Type=5", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & compactFileName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;Jet OLEDB:Engine Type=5")
                Else
                    engine.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=<DB_PASSWORD>;Data Source=" & accessFileName, "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=<DB_PASSWORD>;Data Source=" & compactFileName)
                End If

                Dim cmpfi As New System.IO.FileInfo(compactFileName)
                ' True lets the copy overwrite a .bak from an earlier run; the copy must finish
                ' before the .cmp is deleted further down.
                cmpfi.CopyTo(backupFileName, True)
                STG.AddFileAccess(backupFileName, "Jeder", Security.AccessControl.FileSystemRights.FullControl)
                STG.AddFileAccess(compactFileName, "Jeder", Security.AccessControl.FileSystemRights.FullControl)
                cmpfi.Delete()
                System.Windows.Forms.Cursor.Current = Cursors.Default
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            errtext = ex.Message

            Return False
        End Try

    End Function

    Public Function WartungMSAccess(accessFileName As String, Progress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar, UseAce12 As Boolean) As Boolean
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Maximum 4 matches the four PerformStep calls: file found, compacted, copied with
            ' rights set, and .cmp deleted.
            With Progress
                .Value = 0
                .Maximum = 4
                .Step = 1
            End With
            Dim fi As System.IO.FileInfo = New System.IO.FileInfo(accessFileName)

            If fi.Exists() Then
                Progress.PerformStep()
                Dim backupFileName As String = accessFileName.Replace(fi.Extension, ".bak")
                Dim compactFileName As String = accessFileName.Replace(fi.Extension, ".cmp")
                Dim engine As JRO.JetEngine = New JRO.JetEngine()

                System.IO.File.Delete(compactFileName)
                If UseAce12 Then
                    engine.CompactDatabase("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & accessFileName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;Jet OLEDB:Engine Type=5", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & compactFileName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;Jet OLEDB:Engine Type=5")
                Else
                    engine.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=<DB_PASSWORD>;Data Source=" & accessFileName, "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=<DB_PASSWORD>;Data Source=" & compactFileName)
                End If


                Progress.PerformStep()
                Dim cmpfi As New System.IO.FileInfo(compactFileName)
                cmpfi.CopyTo(backupFileName, True)
                STG.AddFileAccess(backupFileName, "Jeder", Security.AccessControl.FileSystemRights.FullControl)
                STG.AddFileAccess(compactFileName, "Jeder", Security.AccessControl.FileSystemRights.FullControl)
                Progress.PerformStep()
                cmpfi.Delete()
                Progress.PerformStep()
                ' The bar is forced to full and then reset to 0, so it ends empty after success
                ' just as the catch branch leaves it after an exception.
                Progress.Value = 4
                System.Windows.Forms.Cursor.Current = Cursors.Default
                Progress.Value = 0
                Return True
            Else
                Cursor.Current = Cursors.Default
                Return False
            End If
        Catch ex As Exception
            Progress.Value = 0
            Cursor.Current = Cursors.Default
            errtext = ex.Message
            Return False
        End Try

    End Function
End Class
