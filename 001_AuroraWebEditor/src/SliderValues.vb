''' <summary>
''' Bundles contrast, brightness, gamma and saturation integers into one value type.
''' </summary>
Public Structure SliderValues
    Property Contrast As Integer
    Property Brightness As Integer
    Property Gamma As Integer
    Property Saturation As Integer
End Structure
