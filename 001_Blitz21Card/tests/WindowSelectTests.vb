Public Class WindowSelectTests
    Private Const TwoAvatars As String = "Alice" & vbTab & "VZones - Alice" & vbLf & "Bobby" & vbTab & "VZones - Bobby" & vbLf

    <Fact>
    Sub StartListsTheLoggedInAvatars()
        Using world As New World("chat.txt", "", "windows.txt", TwoAvatars)
            Dim card = world.Open()
            Assert.Equal("Blitz 21 Player Card v1.01", card.Text)
            Assert.True(card.GB_WindowSelect.Visible)
            Assert.Equal("1st Avie Logged in - Alice", card.TextBox11.Text)
            Assert.Equal("2nd Avie Logged in - Bobby", card.TextBox12.Text)
            Assert.True(card.RadioButton1.Enabled And card.RadioButton2.Enabled)
            Assert.False(card.RadioButton3.Enabled)
        End Using
    End Sub
End Class
