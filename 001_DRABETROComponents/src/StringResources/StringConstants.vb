Option Explicit On
Option Strict On

Namespace StringResources
''' <summary>
''' Feste Texte der Programme
''' </summary>
Public Module StringConstants

    ''' <summary>
    ''' Monatskürzel Januar bis Dezember; sie dienen auch als Spaltennamen und sind daher eindeutig.
    ''' </summary>
    Public ReadOnly MonthShortCaption As String() = {"Jan", "Feb", "Mär", "Apr", "Mai", "Jun", "Jul", "Aug", "Sep", "Okt", "Nov", "Dez"}

End Module
End Namespace
