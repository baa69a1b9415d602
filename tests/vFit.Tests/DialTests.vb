Imports Xunit
Imports vBFM_Dial

''' <summary>
''' Checks the caption the Dial derives from a signed spin or side-angle value.
''' </summary>
Public Class DialTests
    <Fact>
    Public Sub SpinCaptionSwitchesBeyond250Rpm()
        Using d As New Dial
            ' Exactly zero spin gives no caption at all, not Center.
            d.Dial_SpinValue = 0
            Assert.Equal("", d.Dial_Text)
            ' A magnitude of 250 rpm is still Center on either side. Only 251 or more turns into
            ' Hook (positive) or Slice (negative).
            d.Dial_SpinValue = 250
            Assert.Equal("Center", d.Dial_Text)
            d.Dial_SpinValue = -250
            Assert.Equal("Center", d.Dial_Text)
            d.Dial_SpinValue = 251
            Assert.Equal("Hook", d.Dial_Text)
            d.Dial_SpinValue = -251
            Assert.Equal("Slice", d.Dial_Text)
        End Using
    End Sub

    <Fact>
    Public Sub SideAngleCaptionSwitchesBeyondHalfDegree()
        Using d As New Dial
            ' Up to 0.5 degree either way reads Center, beyond it Push or Pull, and exactly 0
            ' clears the caption.
            d.Dial_SideAngleValue = 0.5
            Assert.Equal("Center", d.Dial_Text)
            d.Dial_SideAngleValue = 0.6
            Assert.Equal("Push", d.Dial_Text)
            d.Dial_SideAngleValue = -0.6
            Assert.Equal("Pull", d.Dial_Text)
            d.Dial_SideAngleValue = 0
            Assert.Equal("", d.Dial_Text)
        End Using
    End Sub
End Class
