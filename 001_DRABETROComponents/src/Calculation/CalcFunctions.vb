Option Explicit On
Option Strict On

Imports System.Globalization

Namespace Calculation
''' <summary>
''' Rechenfunktionen für Beträge, Filterausdrücke und Maßeinheiten
''' </summary>
Public Module CalcFunctions

    ''' <summary>
    ''' Liefert den Zahlenwert eines Datenbankfeldes; DBNull, Nothing und Text ohne Zahl ergeben 0.
    ''' </summary>
    Public Function ValueDouble(ByVal Value As Object) As Double
        Try
            If Value Is Nothing OrElse IsDBNull(Value) Then Return 0
            If IsNumeric(Value) Then Return Convert.ToDouble(Value, CultureInfo.CurrentCulture)
            Return 0
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Berechnung")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Zahl für DataTable-Filter (Select, Compute, RowFilter): Dezimalpunkt, ohne Tausendertrennung
    ''' und ohne Exponent, z.B. 7,5 wird "7.5".
    ''' </summary>
    Public Function DoubleToFilterExpression(ByVal Value As Double) As String
        Try
            Return Value.ToString("0.###############", CultureInfo.InvariantCulture)
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Berechnung")
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' Anteil in Prozent (ganzzahlig gerundet), den Value von Base ausmacht; Base 0 ergibt 0.
    ''' Beispiel: Base 1000, Value 900 ergibt 90.
    ''' </summary>
    Public Function getRate(ByVal Base As Double, ByVal Value As Double) As Integer
        Try
            If Base = 0 Then Return 0
            Return CInt(Math.Round(Value * 100 / Base))
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Berechnung")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Rechnet hundertstel Zoll in Twips um (1 Zoll = 1440 Twips, also 14,4 Twips je hundertstel Zoll).
    ''' </summary>
    Public Function convCentiInchToTWIPS(ByVal CentiInch As Double) As Integer
        Try
            Return CInt(Math.Round(CentiInch * 14.4))
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Berechnung")
            Return 0
        End Try
    End Function

End Module
End Namespace
