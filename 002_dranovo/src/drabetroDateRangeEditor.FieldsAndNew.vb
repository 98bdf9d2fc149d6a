' Holds the control's state fields with their starting values, builds the child controls through
' InitializeComponent in the constructor, and on disposal releases the component container before
' the base class cleanup.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Partial Public Class drabetroDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    'Wird vom Windows Form-Designer benötigt.

    Private isLoading As Boolean = True
    Private isMouseWheelEnabled As Boolean = True
    Private goForward As Boolean = False
    Private typZR As TypeDateRange = TypeDateRange.Monat
    Private ActiveRangeSelector As TypeDateRange = TypeDateRange.Monat
    Private isDisabled As Boolean = False
    Private collZR As New Collection(Of drabetroDateRange)
    Private doScroll As Integer = 0
    Public RangeValue As Double = 1
    Private NavImage As Integer = 0
    Private DropDownImage As Integer = 0
    Private SupportedRangeTypes As New RangeTypeOptions
    ''' <summary>
    ''' Browsable(False) hides this public field from the designer's property grid.
    ''' </summary>
    <Browsable(False)> _
    Public StatisticSequence As TypeStatisticSequence = TypeStatisticSequence.Quarters1
    Private keyStatistik As Boolean = False
    Private StatistikSelection As Integer = 0
    Private ToolBarIndex As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component container is released only on an explicit Dispose, not during
            ' finalization, and only when one exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, base disposal still runs if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
