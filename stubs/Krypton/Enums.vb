' Stand-in for the enums of the Krypton toolkit (ComponentFactory.Krypton.Toolkit) that the designers set.
Namespace ComponentFactory.Krypton.Toolkit
    ''' <summary>
    ''' Krypton's own PaletteMode starts with Global and has more members, so the numbers behind
    ''' these names differ from the toolkit's.
    ''' </summary>
    Public Enum PaletteMode
        ProfessionalSystem
        ProfessionalOffice2003
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2010Blue
        Office2010Silver
        Office2010Black
        Office2010White
        Office2013
        SparkleBlue
        Custom
    End Enum

    Public Enum ButtonStyle
        Standalone
        Alternate
        LowProfile
        ButtonSpec
        Cluster
        Gallery
        NavigatorStack
        NavigatorOverflow
        NavigatorMini
        InputControl
        ListItem
        Form
        FormClose
        Command
        Custom1
        Custom2
        Custom3
    End Enum

    Public Enum LabelStyle
        NormalControl
        BoldControl
        ItalicControl
        NormalPanel
        BoldPanel
        ItalicPanel
    End Enum

    Public Enum PaletteBackStyle
        PanelClient
        PanelAlternate
        PanelLowProfile
        ControlClient
        ControlGroupBox
        ControlToolTip
        GroupPanel
        GroupToolFormInactive
        HeaderSecondary
        GridBackgroundSheet
    End Enum

    Public Enum PaletteBorderStyle
        GroupBoxAlternate
        GroupPanel
        GroupToolFormInactive
        HeaderPrimary
        TabDock
    End Enum

    Public Enum ButtonEnabled
        [True]
        [False]
    End Enum
End Namespace
