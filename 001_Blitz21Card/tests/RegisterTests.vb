''' <summary>
''' Checks registration. The host and the game mode come from the newest register prompt in chat.
''' The card then sends that host a mode-specific request and swaps Register for Get Deal. A failed
''' attempt shows one message and leaves Register showing.
''' </summary>
Public Class RegisterTests
    <Fact>
    Sub RegisterEspsTheHostAndSwapsToGetDeal()
        Using world As New World()
            Dim card = world.Registered()
            Assert.Equal("Dealer", card.TB_HostName.Text)
            Assert.EndsWith(vbLf & "ESP to Dealer: Blitz21:RegisterMe", world.Read("chat.txt"))
            Assert.Equal("Blitz 21 Player Card v1.01", card.Text)
            ' Registering also writes a backup file into the world's folder.
            Assert.True(File.Exists(Path.Combine(world.Folder, "Blitz21Card.hbu")))
            Assert.False(card.Button_Register.Visible)
            Assert.True(card.Button_GetDeal.Visible And card.Button_GetDeal.Enabled)
        End Using
    End Sub

    <Fact>
    Sub TheLaterPromptWins()
        Dim blitz = "Dealer:  * Blitz-21: Please Register Your Card Now * " & vbLf
        Dim anti = "Hostess:  * Anti-Blitz: Please Register Your Card Now * " & vbLf
        ' Here the anti-blitz prompt comes last, so Hostess and anti mode win; the second world
        ' puts the Blitz 21 prompt last and gets Dealer.
        Using world As New World("chat.txt", "Zed: hello" & vbLf & blitz & "Zed: hi" & vbLf & anti)
            Dim card = world.Open()
            card.Button_Register.PerformClick()
            Assert.Equal("Hostess", card.TB_HostName.Text)
            Assert.Equal("Anti-Blitz Player Card v1.01", card.Text)
            Assert.EndsWith(vbLf & "ESP to Hostess: AntiBlitz:RegisterMe", world.Read("chat.txt"))
        End Using
        Using world As New World("chat.txt", anti & blitz & "Zed: hello" & vbLf)
            Dim card = world.Open()
            card.Button_Register.PerformClick()
            Assert.Equal("Dealer", card.TB_HostName.Text)
            Assert.Equal("Blitz 21 Player Card v1.01", card.Text)
            Assert.EndsWith(vbLf & "ESP to Dealer: Blitz21:RegisterMe", world.Read("chat.txt"))
        End Using
    End Sub

    <Fact>
    Sub RegisterErrorsKeepRegisterShowing()
        Using world As New World()
            Dim card = world.Open()
            card.Button_Register.PerformClick()
            ' Chat text with no line ending gives the timeout message rather than the no-host
            ' error.
            world.Write("chat.txt", "Hi!")
            card.Button_Register.PerformClick()
            world.Write("chat.txt", "Zed: hello, no game tonight" & vbLf)
            card.Button_Register.PerformClick()
            ' Each click adds one message, in order: the first comes from the untouched default
            ' world, the second from an unfinished line, and the third from complete lines that
            ' hold no prompt.
            Assert.Equal({"VZones is not running", "DapiTimeOut... Please try again", "Error No Host Found"}, world.Boxes)
            Assert.True(card.Button_Register.Visible And card.Button_Register.Enabled)
            Assert.False(card.Button_GetDeal.Visible)
        End Using
    End Sub
End Class
