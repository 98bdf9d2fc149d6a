Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports dranovo.modMainFunctions

Namespace drabetroMisc
    ''' <summary>
    ''' Holds named values of a few types in one Hashtable that can be turned into a byte array and
    ''' rebuilt from one. Setters insert or overwrite by key. Getters fall back to a caller-supplied
    ''' default when a key is missing or its stored value cannot be converted.
    ''' </summary>
    Public Class drabetroHashTableSerializer

        ''' <summary>
        ''' The single table that every setter, getter, delete and ToByte works on; the byte-array
        ''' constructor and load replace it as a whole rather than merging into it.
        ''' </summary>
        Private HD As Hashtable = Nothing
        ''' <summary>
        ''' Setters and getters append exception messages here instead of showing a dialog, so
        ''' callers can inspect failures afterwards; nothing in this class clears it.
        ''' </summary>
        Public errorList As Collections.ObjectModel.Collection(Of String) = New Collections.ObjectModel.Collection(Of String)

        Public Sub New()
            Try
                HD = New Hashtable()
            Catch ex As Exception
                ' Only the constructors, ToByte, keyExitsts and DeleteKey report failures through
                ' msgDRABETRO; the typed setters and getters use errorList instead.
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' Rebuilds the table from bytes such as those ToByte returns. An empty array yields an
        ''' empty table, and any failure also leaves an empty table, with the message shown only
        ''' when ShowError is True.
        ''' </summary>
        Public Sub New(ByVal value() As Byte, Optional ByVal ShowError As Boolean = True)
            Try
                If (value.Length > 0) Then
                    Dim Binary As BinaryFormatter = New BinaryFormatter()
                    Dim ms As MemoryStream = New MemoryStream()

                    ms.Position = 0
                    ms.Write(value, 0, value.Length)
                    ' Writing moves the stream position to the end, so it is rewound here;
                    ' otherwise Deserialize would start reading at the end of the data.
                    ms.Position = 0
                    ' Deserialize returns Object, and it is converted to Hashtable on assignment;
                    ' a payload of any other type throws, and the Catch below then substitutes an
                    ' empty table.
                    HD = Binary.Deserialize(ms)
                Else
                    HD = New Hashtable()
                End If
            Catch ex As Exception
                If ShowError Then
                    msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End If
                HD = New Hashtable()
            End Try
        End Sub

        ''' <summary>
        ''' Like the byte-array constructor, but the parameter is untyped and handled late-bound. A
        ''' DBNull value keeps the current table unchanged, and any failure silently replaces it
        ''' with an empty table, with no dialog and no errorList entry.
        ''' </summary>
        Public Sub load(ByVal value)
            Try
                If Not IsDBNull(value) Then
                    Dim Binary As BinaryFormatter = New BinaryFormatter()
                    Dim ms As MemoryStream = New MemoryStream()

                    ms.Position = 0
                    ms.Write(value, 0, value.Length)
                    ms.Position = 0
                    HD = Binary.Deserialize(ms)
                End If
            Catch ex As Exception
                HD = New Hashtable()
            End Try
        End Sub

        ''' <summary>
        ''' Serializes the whole table so the bytes can later be passed to the byte-array
        ''' constructor or to load. On failure it shows the message and returns Nothing.
        ''' </summary>
        Public Function ToByte() As Byte()
            Try
                Dim Binary As BinaryFormatter = New BinaryFormatter()
                Dim ms As MemoryStream = New MemoryStream()

                Binary.Serialize(ms, HD)
                ms.Position = 0
                ' The array bound is the last index, so subtracting one gives exactly ms.Length
                ' elements; for example, a 120-byte stream gives New Byte(119), which holds 120
                ' bytes.
                Dim Array2() As Byte = New Byte(ms.Length - 1) {}
                ms.Read(Array2, 0, ms.Length)
                ms.Position = 0
                ms.Close()

                Return Array2
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' If the lookup throws, Return Nothing is converted to the Boolean return type, so the
        ''' caller gets False.
        ''' </summary>
        Public Function keyExitsts(ByVal HKey As String) As Boolean
            Try
                Return (HD.ContainsKey(HKey))
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Function

        Public Sub DeleteKey(ByVal Hkey As String)
            Try
                With HD
                    ' Checking first makes deleting an absent key a no-op.
                    If (.Contains(Hkey)) Then
                        .Remove(Hkey)
                    End If
                End With
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

#Region "Set Value"


        ''' <summary>
        ''' Each setter upserts: an existing key is overwritten and a new one is added, so setting
        ''' the same key twice never raises a duplicate-key error. Failures, such as a Nothing key,
        ''' which Hashtable rejects, are recorded in errorList.
        ''' </summary>
        Public Sub setValueString(ByVal HKey As String, ByVal val As String)
            Try
                With HD
                    If (.ContainsKey(HKey)) Then
                        .Item(HKey) = val
                    Else
                        .Add(HKey, val)
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' The value is stored boxed as a Long. The stored type, not the getter called, decides
        ''' what conversion a later getter performs.
        ''' </summary>
        Public Sub setValue(ByVal HKey As String, ByVal val As Long)
            Try
                With HD
                    If (.ContainsKey(HKey)) Then
                        .Item(HKey) = val
                    Else
                        .Add(HKey, val)
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
            End Try
        End Sub


        ''' <summary>
        ''' Size is a value type, so the table stores a copy; changing the caller's Size afterwards
        ''' does not affect the stored entry.
        ''' </summary>
        Public Sub setValue(ByVal HKey As String, ByVal val As System.Drawing.Size)
            Try
                With HD
                    If (.ContainsKey(HKey)) Then
                        .Item(HKey) = val
                    Else
                        .Add(HKey, val)
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
            End Try
        End Sub

        Public Sub setValue(ByVal HKey As String, val As Double)
            Try
                With HD
                    If (.ContainsKey(HKey)) Then
                        .Item(HKey) = val
                    Else
                        .Add(HKey, val)
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
            End Try
        End Sub

        Public Sub setValue(ByVal HKey As String, ByVal val As Date)
            Try
                With HD
                    If (.ContainsKey(HKey)) Then
                        .Item(HKey) = val
                    Else
                        .Add(HKey, val)
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
            End Try
        End Sub

        Public Sub setValue(ByVal HKey As String, ByVal val() As Byte)
            Try
                With HD
                    If (.ContainsKey(HKey)) Then
                        .Item(HKey) = val
                    Else
                        .Add(HKey, val)
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
            End Try
        End Sub

        Public Sub setValue(ByVal HKey As String, ByVal val As Boolean)
            Try
                With HD
                    If (.ContainsKey(HKey)) Then
                        .Item(HKey) = val
                    Else
                        .Add(HKey, val)
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
            End Try
        End Sub

#End Region


#Region "Get Value"

        ''' <summary>
        ''' Each getter returns the stored Object converted late-bound to its return type. For
        ''' example, a key set through setValue with the Long 42 reads back here as "42". A failed
        ''' conversion is caught, logged to errorList and answered with defaultValue.
        ''' </summary>
        Public Function getStringValue(ByVal Hkey As String, Optional ByVal defaultValue As String = "") As String
            Try
                With HD
                    If (.ContainsKey(Hkey)) Then
                        Return .Item(Hkey)
                    Else
                        Return defaultValue
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
                Return defaultValue
            End Try
        End Function

        ''' <summary>
        ''' A stored Double 2.5 converts to 2, because the Long conversion rounds half to even. A
        ''' stored non-numeric string such as "abc" fails to convert, so the call logs the error and
        ''' returns defaultValue.
        ''' </summary>
        Public Function getLongValue(ByVal Hkey As String, Optional ByVal defaultValue As Long = 0) As Long
            Try
                With HD
                    If (.ContainsKey(Hkey)) Then
                        Return .Item(Hkey)
                    Else
                        Return defaultValue
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
                Return defaultValue
            End Try
        End Function

        ''' <summary>
        ''' Unlike the other getters, there is no optional default here, so callers must always
        ''' supply the Size to fall back on.
        ''' </summary>
        Public Function getSizeValue(ByVal Hkey As String, ByVal defaultValue As System.Drawing.Size) As System.Drawing.Size
            Try
                With HD
                    If (.ContainsKey(Hkey)) Then
                        Return .Item(Hkey)
                    Else
                        Return defaultValue
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
                Return defaultValue
            End Try
        End Function

        Public Function getDoubleValue(ByVal Hkey As String, Optional ByVal defaultValue As Double = 0) As Double
            Try
                With HD
                    If (.ContainsKey(Hkey)) Then
                        Return .Item(Hkey)
                    Else
                        Return defaultValue
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
                Return defaultValue
            End Try
        End Function

        ''' <summary>
        ''' With no default given, a missing key yields Date's default value, Date.MinValue.
        ''' </summary>
        Public Function getDateValue(ByVal Hkey As String, Optional ByVal defaultValue As Date = Nothing) As Date
            Try
                With HD
                    If (.ContainsKey(Hkey)) Then
                        Return .Item(Hkey)
                    Else
                        Return defaultValue
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
                Return defaultValue
            End Try
        End Function

        ''' <summary>
        ''' With no default given, a missing key returns Nothing, so callers must handle a Nothing
        ''' array.
        ''' </summary>
        Public Function getByteValue(ByVal Hkey As String, Optional ByVal defaultValue() As Byte = Nothing) As Byte()
            Try
                With HD
                    If (.ContainsKey(Hkey)) Then
                        Return .Item(Hkey)
                    Else
                        Return defaultValue
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
                Return defaultValue
            End Try
        End Function

        ''' <summary>
        ''' A stored string such as "True" also converts successfully; a string with no Boolean
        ''' meaning ends in the Catch, which returns defaultValue.
        ''' </summary>
        Public Function getBooleanValue(ByVal Hkey As String, Optional ByVal defaultValue As Boolean = False) As Boolean
            Try
                With HD
                    If (.ContainsKey(Hkey)) Then
                        Return .Item(Hkey)
                    Else
                        Return defaultValue
                    End If
                End With
            Catch ex As Exception
                errorList.Add(ex.Message)
                Return defaultValue
            End Try
        End Function

#End Region
    End Class

End Namespace
