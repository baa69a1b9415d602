Imports Xunit
Imports WindowsControlLibrary1

Public Class RoundButtonTests
    <Fact>
    Public Sub PressRaisesButtonClickAndReleaseRestoresTheBorder()
        Using b As New RoundButton
            Dim clicks As Integer = 0
            ' The handler counts each raise, so the test can check that one press gives exactly
            ' one click.
            AddHandler b.button_Click, Sub() clicks += 1
            b.ButtonBorderWidth = 1
            Dim label = b.Controls.Find("lButton", True)(0)
            ' Both handlers are protected on Control, so they are fetched by reflection and
            ' invoked on the inner lButton label.
            Dim press = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim release = GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
            press.Invoke(label, {e})
            Assert.Equal(1, clicks)
            ' The press adds one to the border width, taking it from 1 to 2, and the release puts
            ' it back.
            Assert.Equal(2, b.ButtonBorderWidth)
            release.Invoke(label, {e})
            Assert.Equal(1, b.ButtonBorderWidth)
            ' never given colours, it keeps its panel's own gradient
            Assert.Equal(Color.Azure, b.ButtonBackColor)
            Assert.Equal(Color.MediumBlue, b.ButtonBackColor2)
        End Using
    End Sub
End Class
