' Stand-in for Infragistics.Win.UltraWinScrollBar (stubs/Infragistics): ScrollBarLook, the kept look of the
' scroll bars of panels, grids and explorer bars.
Namespace Infragistics.Win.UltraWinScrollBar

    Public Enum ScrollBarViewStyle
        [Default] = 0
        Standard = 1
        ThreeD = 2
        Flat = 3
        Office2007 = 4
        VisualStudio2005 = 5
        Office2010 = 6
    End Enum

    ''' <summary>How scroll bars look (kept only: the Windows Forms scroll bars are drawn by the system).</summary>
    Public Class ScrollBarLook
        Public Property Appearance As Appearance
        Public Property AppearanceHorizontal As Appearance
        Public Property AppearanceVertical As Appearance
        Public Property TrackAppearanceHorizontal As Appearance
        Public Property TrackAppearanceVertical As Appearance
        Public Property ViewStyle As ScrollBarViewStyle
    End Class

End Namespace
