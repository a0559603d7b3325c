' A stand-in for the outside library Lyquidity.UtilityLibrary.Controls (RulerControl), written from its callers:
' the enums the designer sets on the ruler.
Namespace Lyquidity.UtilityLibrary.Controls

    Public Enum enumOrientation
        HorizontalOrientation
        VerticalOrientation
    End Enum

    ''' <summary>The side the marks grow from: top (or left), bottom (or right), or centred.</summary>
    Public Enum enumRulerAlignment
        TopOrLeftAlignment
        BottomOrRightAlignment
        Middle
    End Enum

    ''' <summary>The unit of the scale.</summary>
    Public Enum enumScaleMode
        Points
        Pixels
        Centimetres
        Inches
        Millimetres
    End Enum

End Namespace
