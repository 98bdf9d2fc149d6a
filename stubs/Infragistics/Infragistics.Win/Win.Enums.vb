' Stand-in for Infragistics.Win (stubs/Infragistics): the enumerations the program's code and designer code set.
' Only the members the code names; values the designer sets by number (CType(n, X)) that name none keep the default look.
Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum Alpha
        [Default] = 0
        Opaque = 1
        Transparent = 2
        UseAlphaLevel = 3
    End Enum

    Public Enum ButtonDisplayStyle
        Always = 0
        OnMouseEnter = 1
        OnMouseEnterOrFocus = 2
        Never = 3
    End Enum

    Public Enum DropDownResizeHandleStyle
        [Default] = 0
        None = 1
        VerticalResize = 2
        DiagonalResize = 3
    End Enum

    Public Enum DropDownStyle
        [Default] = 0
        DropDown = 1
        DropDownList = 2
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard = 1
        Office2007 = 2
        Office2010 = 3
    End Enum

    Public Enum GradientAlignment
        [Default] = 0
        Element = 1
        Client = 2
        Container = 3
        Form = 4
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        None = 1
        Vertical = 2
        Horizontal = 3
        BackwardDiagonal = 4
        ForwardDiagonal = 5
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum VAlign
        [Default] = 0
        Top = 1
        Middle = 2
        Bottom = 3
    End Enum

    Public Enum HeaderStyle
        [Default] = 0
        Standard = 1
        XPThemed = 2
        WindowsXPCommand = 3
    End Enum

    Public Enum ImageBackgroundStyle
        [Default] = 0
        Centered = 1
        Stretched = 2
        Tiled = 3
    End Enum

    Public Enum SpinButtonDisplayStyle
        None = 0
        OnLeft = 1
        OnRight = 2
    End Enum

    Public Enum TextPlacement
        [Default] = 0
        LeftOfImage = 1
        RightOfImage = 2
        AboveImage = 3
        BelowImage = 4
    End Enum

    Public Enum TextTrimming
        [Default] = 0
        None = 1
        EllipsisCharacter = 2
        EllipsisCharacterWithLineLimit = 3
    End Enum

    Public Enum ToolTipDisplayStyle
        [Default] = 0
        Standard = 1
        Office2007 = 2
        BalloonTip = 3
        WithAppStylingBalloon = 4
    End Enum

    Public Enum ToolTipImage
        [Default] = 0
        None = 1
        Info = 2
        Warning = 3
        [Error] = 4
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None = 1
        Solid = 2
        Dotted = 3
        Dashed = 4
        Inset = 5
        Raised = 6
        InsetSoft = 7
        Etched = 8
    End Enum

    Public Enum UIElementButtonStyle
        [Default] = 0
        Button3D = 1
        Borderless = 2
        FlatBorderless = 3
        WindowsXPButton = 4
        WindowsVista = 5
        WindowsVistaButton = 6
        WindowsVistaHotTrackButton = 7
        Office2007Button = 8
        Office2010Button = 9
        Office2013Button = 10
    End Enum

    Public Enum ValueListDisplayStyle
        [Default] = 0
        DisplayText = 1
        Picture = 2
        DisplayTextAndPicture = 3
    End Enum

End Namespace
