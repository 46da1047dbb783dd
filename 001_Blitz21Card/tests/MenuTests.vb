''' <summary>
''' Exercises the always-on-top, reset, recover and exit menu items. Recover is checked by disposing
''' one card and opening a fresh one from the same World, so the saved game must outlive the form.
''' Exit is checked by whether the DLL call still reaches the chat log afterwards.
''' </summary>
Public Class MenuTests
    ' The stand-in's own entry, to see whether the card left it connected.
    Private Declare Function DapiSpeak Lib "vzdapiold.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean

    <Fact>
    Sub AlwaysOnTopToggles()
        Using world As New World("chat.txt", "")
            Dim card = world.Open()
            card.MI_AlwaysOnTop.PerformClick()
            ' TopMost and the item's check mark change together on each click.
            Assert.True(card.TopMost And card.MI_AlwaysOnTop.Checked)
            card.MI_AlwaysOnTop.PerformClick()
            Assert.False(card.TopMost Or card.MI_AlwaysOnTop.Checked)
        End Using
    End Sub

    <Fact>
    Sub ResetClearsTheCardAfterAsking()
        Using world As New World()
            Dim card = world.Registered()
            world.Say(World.Deal("Dealer", 2, 5, True, 10))
            card.Button_GetDeal.PerformClick()
            world.Play(1)
            ' Both reset clicks raise the same confirmation; only the Yes answer clears the card.
            world.Answer = "No"
            card.MI_ReSet.PerformClick()
            Assert.Equal("10", card.Label_Column1.Text)
            world.Answer = "Yes"
            card.MI_ReSet.PerformClick()
            Assert.Equal({"Are you sure ?", "Are you sure ?"}, world.Boxes)
            Assert.True(card.Button_Register.Visible)
            Assert.False(card.Button_GetDeal.Visible)
            Assert.Equal("", card.TB_HostName.Text)
            ' Totals lists the four column totals and then the four row totals, so after a reset
            ' all eight read 0.
            Assert.Equal("0 0 0 0 0 0 0 0", world.Totals())
            Assert.Equal("0|0|0", card.Label_CardsLeft.Text & "|" & card.Label_Points.Text & "|" & card.Label_Round.Text)
            Assert.Null(card.CardGrid1.Image)
            Assert.True(card.MI_Recover.Enabled)
        End Using
    End Sub

    <Fact>
    Sub RecoverRestoresTheBackedUpGame()
        Using world As New World()
            Dim card = world.Registered()
            ' Seven of hearts, king of clubs, ace of diamonds, then twos of spades.
            world.Say(World.Deal("Dealer", 4, -3, True, 46, 26, 27))
            card.Button_GetDeal.PerformClick()
            ' Cells are numbered across the rows, four to a row: cell 1 is row 1, column 1 and
            ' cell 6 is row 2, column 2.
            world.Play(1, 6)
            card.Dispose()

            card = world.Open()
            card.MI_Recover.PerformClick()
            Assert.Equal("Dealer", card.TB_HostName.Text)
            Assert.Equal("Blitz 21 Player Card v1.01", card.Text)
            ' Two cards played from a 52-card deal leave 50, and the round and points come back as
            ' dealt.
            Assert.Equal("-3|4|50", card.Label_Points.Text & "|" & card.Label_Round.Text & "|" & card.Label_CardsLeft.Text)
            Assert.Equal("7 of Hearts", world.Tip(card.CardGrid1))
            Assert.Equal("King of Clubs", world.Tip(card.CardGrid6))
            Assert.Equal("Ace of Dimonds", world.Tip(card.PB_NextCard))
            Assert.NotNull(card.PB_NextCard.Image)
            ' The two cards share no line, so column 1 and row 1 each hold 7, while column 2 and
            ' row 2 each hold 10.
            Assert.Equal("7 10 0 0 7 10 0 0", world.Totals())
            Assert.True(card.Button_GetDeal.Visible)
            Assert.False(card.Button_Register.Visible)
        End Using
    End Sub

    <Fact>
    Sub RecoverKeepsTheAntiBlitzMode()
        Using world As New World("chat.txt", "Hostess:  * Anti-Blitz: Please Register Your Card Now * " & vbLf)
            world.Open().Button_Register.PerformClick()
            world.Card.Dispose()
            Dim card = world.Open()
            card.MI_Recover.PerformClick()
            Assert.Equal("Anti-Blitz Player Card v1.01", card.Text)
            Assert.Equal("Hostess", card.TB_HostName.Text)
        End Using
    End Sub

    <Fact>
    Sub ExitClosesTheCardAndStopsDapi()
        Using world As New World("chat.txt", "")
            Dim card = world.Open()
            ' A speak that succeeds before exit shows the connection is live and writes the one
            ' line the log should end with.
            Assert.True(DapiSpeak("connected", 0))
            card.MI_Exit.PerformClick()
            Application.DoEvents()
            Assert.True(card.IsDisposed Or Not card.Visible)
            ' After exit the same call returns False and writes nothing, so the log keeps only
            ' that one line.
            Assert.False(DapiSpeak("still connected?", 0))
            Assert.Equal(vbLf & "Me: connected", world.Read("chat.txt"))
        End Using
    End Sub
End Class
