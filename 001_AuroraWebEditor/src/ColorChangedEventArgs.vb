''' <summary>
''' Carries one colour change in both RGB and HSV form; the constructor stores both values, and the
''' read-only properties return them.
''' </summary>
Public Class ColorChangedEventArgs
    Inherits EventArgs

    Private mRGB As ColorHandler.RGB
    Private mHSV As ColorHandler.HSV

    Public Sub New(ByVal RGB As ColorHandler.RGB, ByVal HSV As ColorHandler.HSV)

        mRGB = RGB
        mHSV = HSV

    End Sub

    ReadOnly Property RGB() As ColorHandler.RGB
        Get
            Return Me.mRGB
        End Get
    End Property

    ReadOnly Property HSV() As ColorHandler.HSV
        Get
            Return Me.mHSV
        End Get
    End Property

End Class
