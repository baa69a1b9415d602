Imports Xunit
Imports cImpact

''' <summary>
''' Checks how the Impact control stores the club and ball values it is given and what its labels
''' then say.
''' </summary>
Public Class ImpactTests
    Private Shared Function Shown(ByVal imp As Impact, ByVal label As String) As String
        ' Searches all nested controls and takes the first match. A missing label makes the index
        ' throw.
        Return imp.Controls.Find(label, True)(0).Text
    End Function

    <Fact>
    Public Sub ClubPathAndFaceStoreTheNegatedValueAndShowItsDirection()
        Using imp As New Impact
            ' Each setter stores the value with its sign flipped: "3" reads back as "-3".
            imp.ClubPath = "3" : imp.ClubFaceAngle = "3"
            Assert.Equal("-3", imp.ClubPath) : Assert.Equal("-3", imp.ClubFaceAngle)
            ' The direction words follow the input before the sign flip, so a positive path or
            ' face reads Inside to Out or Closed face.
            Assert.Equal("Inside to Out", Shown(imp, "lPath")) : Assert.Equal("Closed face", Shown(imp, "lClubFaceAngle"))
            imp.ClubPath = "-2" : imp.ClubFaceAngle = "-2"
            ' A positive stored value comes back with a leading space instead of a plus sign.
            Assert.Equal(" 2", imp.ClubPath) : Assert.Equal(" 2", imp.ClubFaceAngle)
            Assert.Equal("Outside to In", Shown(imp, "lPath")) : Assert.Equal("Open face", Shown(imp, "lClubFaceAngle"))
            imp.ClubPath = "0" : imp.ClubFaceAngle = "0"
            Assert.Equal("Straight", Shown(imp, "lPath")) : Assert.Equal("Square", Shown(imp, "lClubFaceAngle"))
        End Using
    End Sub

    <Fact>
    Public Sub BallPathIsCenterWithinHalfADegree()
        Using imp As New Impact
            imp.BallPath = "0.6"
            ' Beyond half a degree the label shows the value followed by Push or Pull.
            Assert.Equal("0.6 Push", Shown(imp, "lBallPath"))
            imp.BallPath = "-0.6"
            Assert.Equal("-0.6 Pull", Shown(imp, "lBallPath"))
            ' Within ±0.5 only Center is shown, without the number.
            imp.BallPath = "0.5"
            Assert.Equal("Center", Shown(imp, "lBallPath"))
            imp.BallPath = "-0.5"
            Assert.Equal("Center", Shown(imp, "lBallPath"))
            ' Show_Japanese switches the captions. A zero ball path then shows the Japanese word
            ' with a leading space.
            imp.Show_Japanese = True
            imp.BallPath = "0"
            Assert.Equal(" ストレート", Shown(imp, "lBallPath"))
        End Using
    End Sub

    <Fact>
    Public Sub ResetShowsNoValuesAndDrawsOnTheClubImage()
        Using imp As New Impact
            imp.ClubPath = "3" : imp.BallPath = "1" : imp.LaunchAngle = "12"
            imp.Reset()
            ' Reset puts "---" into all six values, including attack angle and effective launch
            ' angle, which were never set here.
            For Each v In {imp.AttackAngle, imp.BallPath, imp.ClubPath, imp.ClubFaceAngle, imp.Effective_LaunchAngle, imp.LaunchAngle}
                Assert.Equal("---", v)
            Next
            ' The head marker is a GreenYellow dot at (299, 143) on the square driver image.
            Dim club = CType(CType(imp.Controls.Find("picSmall", True)(0), PictureBox).Image, Bitmap)
            ' The sampled pixel lies 3 px right of and below the dot's stated position, so it
            ' still falls inside the dot.
            Assert.Equal(Color.GreenYellow.ToArgb(), club.GetPixel(302, 146).ToArgb())
        End Using
    End Sub
End Class
