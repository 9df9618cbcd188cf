''' <summary>
''' Byte value based RGB color value 0-255 base
''' </summary>
Public Structure byteRGB
    ''' <summary>
    ''' New values start at 0, which is black; assigning a value outside 0-255 throws
    ''' OverflowException.
    ''' </summary>
    Dim R As Byte
    Dim G As Byte
    Dim B As Byte
End Structure

''' <summary>
''' Structure for each pixel with decimal values in Hue, Saturation and Luminosity
''' </summary>
Public Structure doubleHSL
    Dim H As Double ' Hue 0-360 only!
    Dim S As Double ' Saturation 0-100 base
    Dim L As Double ' Luminosity 0-100 base
End Structure
