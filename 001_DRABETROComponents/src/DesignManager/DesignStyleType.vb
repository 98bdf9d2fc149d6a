Option Explicit On
Option Strict On


Namespace DesignManager
''' <summary>
''' Each member has an explicit integer from 0 to 19, so a value stored or cast as Integer keeps
''' mapping to the same style if members are reordered.
''' </summary>
Public Enum DesignStyleType
    Aero = 0
    Chameleon = 1
    Claymation = 2
    IG2011 = 3
    ModClay = 4
    IG2011Dark = 5
    Office2007Black = 6
    Office2007Blue = 7
    Office2007Silver = 8
    Office2010Blue = 9
    RubberBlack = 10
    DRABETROBase2011 = 11
    DRABETROMoodyBlack = 12
    DRABETROMoodyCoolBlack = 13
    DRABETROMoody = 14
    DRABETROWhiteClassic = 15
    VS2008 = 16
    VS2010 = 17
    Windows7 = 18
    NoirModerne = 19
End Enum
End Namespace
