' Stand-in for the maker's LED display library (GALRARIX.LED), which can't be had here.
Namespace GALRARIX.LED

    ''' <summary>
    ''' How a digit display draws its digits: seven segments, or characters in its FontDigitFont.
    ''' </summary>
    Public Enum LEDTypeEnum
        Segments = 0
        FontDigit = 1
    End Enum

End Namespace
