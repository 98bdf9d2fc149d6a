Namespace drabetroShared
''' <summary>
''' Texte, die mehrere Fenster gemeinsam verwenden
''' </summary>
Public Module StringResources

    ''' <summary>
    ''' Druckformate für Sachkonto und Kostenstelle; der Index ist das Format von
    ''' clsDataCashBox.AccountSearchArgs.ToPrintString (0 bis 5).
    ''' </summary>
    Public ReadOnly PrintFormatAccountColumns As String() = {
        "Nummer Bezeichnung",
        "Nummer - Bezeichnung",
        "Bezeichnung Nummer",
        "Bezeichnung (Nummer)",
        "Bezeichnung - Nummer",
        "Bezeichnung"}

End Module
End Namespace
