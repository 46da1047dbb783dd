''' <summary>
''' Tests the avatar window picker. Each line of windows.txt gives a name, a tab and a window title,
''' and becomes a numbered entry with an enabled radio button. The chosen avatar speaks the chat
''' buttons, or the last one listed when none is chosen. Rename Windows tags each window title with
''' its position.
''' </summary>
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

    <Fact>
    Sub RefreshPickRenameAndLeave()
        Using world As New World("chat.txt", "", "windows.txt", TwoAvatars)
            Dim card = world.Open()
            world.Write("windows.txt", TwoAvatars & "Carol" & vbTab & "VZones - Carol" & vbLf)
            ' Refresh reads the window list again, so the third avatar fills the third box and
            ' enables its button.
            card.Button_dapiRefresh.PerformClick()
            Assert.Equal("3rd Avie Logged in - Carol", card.TextBox13.Text)
            Assert.True(card.RadioButton3.Enabled)

            card.RadioButton2.PerformClick()
            card.Button_WTG.PerformClick()
            Assert.EndsWith(vbLf & "Bobby: WTG ´", world.Read("chat.txt"))

            card.Button_RenameWindows.PerformClick()
            ' The second rename changes nothing, since the expected text holds a single suffix per
            ' window.
            card.Button_RenameWindows.PerformClick()
            Assert.Equal("Alice" & vbTab & "VZones - Alice |-| 1st Logged in - Alice" & vbLf &
                         "Bobby" & vbTab & "VZones - Bobby |-| 2nd Logged in - Bobby" & vbLf &
                         "Carol" & vbTab & "VZones - Carol |-| 3rd Logged in - Carol" & vbLf, world.Read("windows.txt"))

            card.Button_ExitWindowSelect.PerformClick()
            Assert.False(card.GB_WindowSelect.Visible)
            ' Exiting only hides the group, and the menu item shows it again.
            card.MI_ViewWindowSelect.PerformClick()
            Assert.True(card.GB_WindowSelect.Visible)
        End Using
    End Sub

    <Fact>
    Sub LastAvatarInSpeaksAndTheFourthIsNumberedTh()
        ' A fourth avatar tests the suffix that follows 1st, 2nd and 3rd. The titles here are bare
        ' letters, and the tag is appended to them all the same.
        Dim four = TwoAvatars & "Carol" & vbTab & "C" & vbLf & "Derek" & vbTab & "D" & vbLf
        Using world As New World("chat.txt", "", "windows.txt", four)
            Dim card = world.Open()
            card.Button_GoodLuck.PerformClick()
            Assert.EndsWith(vbLf & "Derek: Good Luck Everyone ´", world.Read("chat.txt"))
            card.Button_RenameWindows.PerformClick()
            Assert.EndsWith("Derek" & vbTab & "D |-| 4th Logged in - Derek" & vbLf, world.Read("windows.txt"))
        End Using
    End Sub
End Class
