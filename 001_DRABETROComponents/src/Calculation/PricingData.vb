Namespace Calculation
''' <summary>
''' Stellt lokale bzw. importierte Preise zur Verfügung
''' </summary>
''' <remarks>Netto, MWST-Betrag und Brutto</remarks>
Public Structure PricingData
    Dim Netto As Double
    Dim MWSTBetrag As Double
    Dim Brutto As Double
End Structure
End Namespace
