''' <summary>
''' Drives the three chat buttons against a chat log and checks whether each one speaks a line as
''' "Me" or sends an ESP to the host. Thanking the host needs a host name first, which only Register
''' supplies. The expected texts include their trailing characters, so they must match exactly.
''' </summary>
Public Class ChatTests
    <Fact>
    Sub ChatButtonsSpeakOrEsp()
        Using world As New World("chat.txt", World.RegisterPrompt)
            Dim card = world.Open()
            card.Button_TYforHosting.PerformClick()
            Assert.Equal({"Error, No Host Name"}, world.Boxes)
            card.Button_WTG.PerformClick()
            Assert.EndsWith(vbLf & "Me: WTG ´", world.Read("chat.txt"))
            card.Button_GoodLuck.PerformClick()
            Assert.EndsWith(vbLf & "Me: Good Luck Everyone ´", world.Read("chat.txt"))
            card.Button_Register.PerformClick()
            card.Button_TYforHosting.PerformClick()
            Assert.EndsWith(vbLf & "ESP to Dealer: Thank you for hosting ·", world.Read("chat.txt"))
            ' Once buttons.txt holds these two lines, the same thank-you button speaks aloud with
            ' the host name appended instead of sending an ESP.
            world.Write("buttons.txt", "3" & vbLf & "10" & vbLf)
            card.Button_TYforHosting.PerformClick()
            Assert.EndsWith(vbLf & "Me: Thank you for hosting Dealer·", world.Read("chat.txt"))
        End Using
    End Sub
End Class
