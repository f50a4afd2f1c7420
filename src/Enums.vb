''' <summary>
''' This nested enum and the namespace-level enumForceType are separate types with the same members
''' and values.
''' </summary>
Public Module DefineenumForceType
    Public Enum enumForceType As Integer
        eFT_Punktkraft = 0
        eFT_Punktmoment = 1
        eFT_Jamtutbredd = 2
        eFT_Trapets = 3
    End Enum
End Module

''' <summary>
''' ForceListGen is a Structure, so assigning it or reading it from a list copies all five Integer
''' fields, and changes made to that copy do not write back to the original.
''' </summary>
Public Structure ForceListGen
    Public RowNo_base_1 As Integer
    Public LoadType_base_1 As Integer
    Public Stang_base_1 As Integer
    Public Knut_base_1 As Integer
    Public Hled_base_1 As Integer
End Structure

''' <summary>
''' NodeForceListGen is also a value type, and a new instance starts with all three fields at 0.
''' </summary>
Public Structure NodeForceListGen
    Public LoadType_base_1 As Integer
    Public Knut As Integer
    Public Hled As Integer
End Structure

''' <summary>
''' All enum values are explicit, so reordering members keeps the numbers each name stands for.
''' </summary>
Public Enum enumAlignHorizontalText As Integer
    eLeft = 0
    eCenter = 1
    eRight = 2
End Enum

''' <summary>
''' Any field or variable of this type that is never assigned holds 0, which reads as eBaseline.
''' </summary>
Public Enum enumAlignVerticalText As Integer
    eBaseline = 0
    eBottom = 1
    eMiddle = 2
    eTop = 3
End Enum

''' <summary>
''' Here 0 is eDefault, so eLeft is 1, while in enumAlignHorizontalText eLeft is 0; casting between
''' the two through Integer shifts the meaning.
''' </summary>
Public Enum enumAlignZMattLinjeText As Integer
    eDefault = 0
    eLeft = 1
    eCenter = 2
    eRight = 3
End Enum

Public Enum enumDataTyper As Integer
    eflyttal = 0
    eheltal = 1
    estrang = 2
End Enum

Public Enum enumDesignsituation As Integer
    Persistanttransientsituations = 0
    Accidental = 1
    SLS = 2
End Enum

''' <summary>
''' Members run from 0 to 11, and an unset value reads as eingen.
''' </summary>
Public Enum enumDiagramTyp As Integer
    eingen = 0
    eTvarkraft = 1
    emoment = 2
    eNedbojning = 3
    eKraft = 4
    eas = 5
    eas2 = 6
    easv = 7
    elengd = 8
    emax = 9
    emin = 10
    ez = 11
End Enum

Public Enum enumDialogStatus As Integer
    eBreak = 0
    ePrevious = 1
    eNext = 2
End Enum

''' <summary>
''' Stored or compared numbers depend on this order: eSweden_EKS12 is 4 and eNorway is 5.
''' </summary>
Public Enum enumEcNad As Integer
    eStd = 0
    eSweden_EKS9 = 1
    eSweden_EKS10 = 2
    eSweden_EKS11 = 3
    eSweden_EKS12 = 4
    eNorway = 5
    eDenmark = 6
End Enum

''' <summary>
''' An unset value is eUTF8.
''' </summary>
Public Enum enumEncoding As Integer
    eUTF8 = 0
    eASCII = 1
End Enum

''' <summary>
''' Values run consecutively from 0 to 67. A new member needs an unused number to avoid clashing
''' with existing ones.
''' </summary>
Public Enum enumFarg As Integer
    eBlack = 0
    eBrown = 1
    eMaroon = 2
    eBlue = 3
    eBlueViolet = 4
    eGreen = 5
    eCyan = 6
    eRed = 7
    eMagenta = 8
    eYellow = 9
    eWhite = 10
    eGrey = 11
    eLGrey = 12
    eSand = 13
    eLera = 14
    eBeige = 15
    ''' <summary>
    ''' The digits in these names are not their values: e110 is 16 and e10 is 26.
    ''' </summary>
    e110 = 16
    e100 = 17
    e90 = 18
    e80 = 19
    e70 = 20
    e60 = 21
    e50 = 22
    e40 = 23
    e30 = 24
    e20 = 25
    e10 = 26
    ''' <summary>
    ''' Likewise, eUtnGrd140 is 27 and eUtnGrd70 is 34.
    ''' </summary>
    eUtnGrd140 = 27
    eUtnGrd120 = 28
    eUtnGrd110 = 29
    eUtnGrd100 = 30
    eUtnGrd95 = 31
    eUtnGrd90 = 32
    eUtnGrd80 = 33
    eUtnGrd70 = 34
    eTransparent = 35
    eOrangeRed = 36
    eDeepPink = 37
    eDarkBlue = 38
    eDarkCyan = 39
    eDarkGoldenrod = 40
    eDarkGray = 41
    eDarkGreen = 42
    eDarkKhaki = 43
    eDarkMagenta = 44
    eDarkOliveGreen = 45
    eDarkOrange = 46
    eDarkOrchid = 47
    eDarkRed = 48
    eDarkSalmon = 49
    eDarkSeaGreen = 50
    eDarkSlateBlue = 51
    eDarkSlateGray = 52
    eDarkTurquoise = 53
    eDarkViolet = 54
    eLightBlue = 55
    eLightCoral = 56
    eLightCyan = 57
    eLightGoldenrodYellow = 58
    eLightGray = 59
    eLightGreen = 60
    eLightPink = 61
    eLightSalmon = 62
    eLightSeaGreen = 63
    eLightSkyBlue = 64
    eLightSlateGray = 65
    eLightSteelBlue = 66
    eLightYellow = 67
End Enum

''' <summary>
''' Any change to a member or value here has to be made in DefineenumForceType.enumForceType too, or
''' Integer conversions between the two stop matching.
''' </summary>
Public Enum enumForceType As Integer
    eFT_Punktkraft = 0
    eFT_Punktmoment = 1
    eFT_Jamtutbredd = 2
    eFT_Trapets = 3
End Enum

''' <summary>
''' An unset value is ePaintMain.
''' </summary>
Public Enum enumGraphics As Integer
    ePaintMain = 0
    ePrinter = 1
End Enum
