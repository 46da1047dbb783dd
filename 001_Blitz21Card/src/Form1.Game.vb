Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the chat text, finds the host's latest deal ESP, checks its shape and the encoded host
    ''' name, and only then passes the card characters to SetDeal.
    ''' </summary>
    Private Sub Button_GetDeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetDeal.Click
        Dim ChatBuffer As Object
        Dim Round As Integer
        Dim Deal As String
        Dim Avie As String
        Dim EncAvie As String
        Dim StartSearch As Integer
        Dim DealStart As Integer
        Dim TextEnd As Integer
        Dim PointsStart As Integer
        Dim x As Integer
        Dim charvalue As Integer
        Dim keycode As Integer
        Dim CurrentPoints As Integer
        Button_GetDeal.Enabled = False

        RTB_Temp.Clear()
        ChatBuffer = New String(Chr(0), 32678)
        ' The Chr(0) buffer and its length give the call room to write the chat text, waiting up
        ' to 5000 ms.
        RTB_Temp.Text = DapiGetText(ChatBuffer, Len(ChatBuffer), 5000)
        StartSearch = 1
        DealStart = 1
        ' Each match moves DealStart one past its line feed. When the loop ends, DealStart points
        ' at the "E" of the last "ESP from <host>: Blitz21Deal" line, and it stays 1 if there is
        ' none.
        Do While StartSearch > 0
            StartSearch = InStr(DealStart, RTB_Temp.Text, vbLf & "ESP from " & TB_HostName.Text & ": Blitz21Deal")
            If StartSearch > 0 Then DealStart = StartSearch + 1
        Loop
        If DealStart > 1 Then
            ' With the 9 added below, this skips "ESP from ", the host name, ": " and
            ' "Blitz21Deal". The round number is then read from the text between that marker and
            ' the first "|".
            DealStart = DealStart + (TB_HostName.TextLength + 13)
            ' StartSearch now marks the line feed that ends the deal line. PointsStart marks the
            ' first "|" and TextEnd the second.
            StartSearch = InStr(DealStart, RTB_Temp.Text, vbLf)
            PointsStart = InStr(DealStart, RTB_Temp.Text, "|")
            TextEnd = InStr(PointsStart + 1, RTB_Temp.Text, "|")
            ' The length check makes the text after the second "|" exactly the host name length
            ' plus 106 characters. That is the encoded host name, two key characters and the 104
            ' card characters that SetDeal needs; any other shape is rejected.
            If PointsStart > 0 AndAlso TextEnd > PointsStart AndAlso TextEnd < StartSearch AndAlso (StartSearch - TextEnd = (107 + TB_HostName.TextLength)) Then
                Round = CInt(MakeNumber(Mid(RTB_Temp.Text, DealStart + 9, PointsStart - DealStart - 9)))
                ' MakeNumber2 keeps a leading minus sign, so a points field of "|-3" gives -3.
                CurrentPoints = CInt(MakeNumber2(Mid(RTB_Temp.Text, PointsStart, TextEnd - PointsStart)))
                PointsStart = TextEnd + 1
                Deal = Mid(RTB_Temp.Text, PointsStart, StartSearch - PointsStart)
                ' The same substitutions are applied to the name built below, so the two strings
                ' are compared after the same mapping.
                Deal = Replace(Deal, "!", "°")
                Deal = Replace(Deal, "+", "±")
                Deal = Replace(Deal, "#", "²")
                Deal = Replace(Deal, "$", "³")
                Deal = Replace(Deal, "%", "´")
                Deal = Replace(Deal, "&", "µ")
                Deal = Replace(Deal, "'", "¶")
                Deal = Replace(Deal, "(", "·")
                Deal = Replace(Deal, ")", "¸")
                Deal = Replace(Deal, "*", "¹")
                Deal = Replace(Deal, "-", "|")
                ' The encoded name is the first host-length characters. The character right after
                ' it gives the shift charvalue.
                EncAvie = Mid(Deal, 1, TB_HostName.TextLength)
                charvalue = Asc(Mid(Deal, TB_HostName.TextLength + 1, 1)) - 68
                Avie = ""
                For x = 1 To TB_HostName.TextLength
                    keycode = Asc(Mid(TB_HostName.Text, x, 1))
                    ' Each host character is shifted by charvalue + 8 and reduced by 180 while it
                    ' is above 250, so 255 becomes 75. The built name must equal EncAvie for the
                    ' deal to be accepted.
                    keycode = keycode + (charvalue + 8)
                    ' Check Codes
                    Do While keycode > 250
                        keycode = keycode - 180
                    Loop
                    Avie = Avie & Chr(keycode)
                Next
                Avie = Replace(Avie, "!", "°")
                Avie = Replace(Avie, "+", "±")
                Avie = Replace(Avie, "#", "²")
                Avie = Replace(Avie, "$", "³")
                Avie = Replace(Avie, "%", "´")
                Avie = Replace(Avie, "&", "µ")
                Avie = Replace(Avie, "'", "¶")
                Avie = Replace(Avie, "(", "·")
                Avie = Replace(Avie, ")", "¸")
                Avie = Replace(Avie, "*", "¹")
                Avie = Replace(Avie, "-", "|")
                If Avie = EncAvie Then
                    ' A round equal to the one already shown asks for confirmation before the deal
                    ' is applied again.
                    If Round.ToString <> Label_Round.Text OrElse MsgBox("You have already taken this deal, taking it again will NOT reset anything already sent to hoster" & vbNewLine & "Are you sure you want to take this again?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        'Set Deal
                        If Asc(Mid(Deal, TB_HostName.TextLength + 2, 1)) - 66 - charvalue = 0 Then
                            Label_Round.Text = Round.ToString
                            Label_Points.Text = CurrentPoints.ToString
                            ' The card characters start after the encoded name and the two key
                            ' characters, and are decoded with charvalue + 73.
                            SetDeal(Mid(Deal, TB_HostName.TextLength + 3), charvalue + 73)
                        Else
                            If InStr(DealStart, RTB_Temp.Text, vbLf & TB_HostName.Text & ": ** Timer Started for Round " & Round.ToString & " - Get Your Cards Now **") > 0 Then
                                Label_Round.Text = Round.ToString
                                Label_Points.Text = CurrentPoints.ToString
                                SetDeal(Mid(Deal, TB_HostName.TextLength + 3), charvalue + 73)
                            Else
                                MsgBox("Error, Round not started yet")
                            End If
                        End If
                    End If
                Else
                    MsgBox("Error, Invalid Avie Sent ESPs")
                    'Error - Avie from ESP was incorrect
                End If
            Else
                MsgBox("Error, Invalid Deal Received")
            End If
        Else
            MsgBox("No Deals Found")
        End If
        Button_GetDeal.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns the 104 deal characters into 52 card codes, after resetting the grid, totals and
    ''' played list. A string of any other length changes nothing.
    ''' </summary>
    Private Sub SetDeal(ByVal Deal As String, ByVal KeyCode As Integer)
        Dim x As Integer
        Dim cardno As Integer
        Dim cardsuit As Integer
        If Deal.Length = 104 Then
            CardsPlayed = ""
            ' These clear Cards at indices 0 to 52 and both grid arrays at 0 to 16, the ranges the
            ' rest of the code reads.
            Array.Clear(Cards, 0, 53)
            Array.Clear(GridCards, 0, 17)
            Array.Clear(GridCardsBackup, 0, 17)
            For x = 1 To 16
                CardsGrid(x).Image = Nothing
                ToolTip1.SetToolTip(CardsGrid(x), "")
            Next
            SetTotals()
            For x = 1 To 52
                ' Each card is a pair of characters. The first gives the suit, reduced into 1 to 4
                ' in steps of 4, and the second gives the rank, reduced into 1 to 13 in steps of
                ' 13.
                cardsuit = Asc(Mid(Deal, x * 2 - 1, 1)) - KeyCode
                Do While cardsuit > 4
                    cardsuit = cardsuit - 4
                Loop
                cardno = Asc(Mid(Deal, x * 2, 1)) - KeyCode
                Do While cardno > 13
                    cardno = cardno - 13
                Loop
                ' Suit and rank combine into the 1 to 52 code used by Returnitem and SpinIcons.
                ' Suit 3 with rank 5 gives 5 + 26 = 31, "5 of Dimonds".
                cardno = cardno + ((cardsuit - 1) * 13)
                ' The first pair is stored at index 52 and the last at 1, because play draws
                ' Cards(cards left) counting down from 52.
                Cards.SetValue(cardno, 53 - x)
            Next
            Label_CardsLeft.Text = "52"
            PB_NextCard.Image = SpinIcons(Cards.GetValue(52)).Image
            ToolTip1.SetToolTip(PB_NextCard, Returnitem(Cards.GetValue(52)))
            ' The new deal is saved at once so it can be recovered.
            RunBackup()
        End If
    End Sub

    ''' <summary>
    ''' Places the next card in the clicked cell if that cell is empty and updates the totals. It
    ''' then clears and scores lines of 21 or over, reports the play to the host and saves a backup.
    ''' </summary>
    Private Sub BlitzGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim clickedcard As Integer
        Dim cardcount As Integer
        Dim cardno As Integer
        Dim busts As Integer
        Dim x As Integer
        Dim points As Integer

        ' The flag makes a click that arrives while another click is still being handled do
        ' nothing.
        If GridClicked = False Then
            GridClicked = True
            If Label_CardsLeft.Text <> "0" Then
                ' The cell number comes from the digits in the control name, so "CardGrid12" gives
                ' 12.
                clickedcard = MakeNumber(CType(sender, Control).Name)
                If GridCards.GetValue(clickedcard) = 0 Then
                    cardcount = CInt(Label_CardsLeft.Text)
                    ' With n cards left the card drawn is Cards(n), so the deck is used from index
                    ' 52 down to 1.
                    cardno = CInt(Cards.GetValue(cardcount))
                    CardsGrid(clickedcard).Image = SpinIcons(cardno).Image
                    ' Same tooltips as next card
                    ToolTip1.SetToolTip(CardsGrid(clickedcard), Returnitem(cardno))
                    cardcount = cardcount - 1
                    Label_CardsLeft.Text = cardcount.ToString()
                    If cardcount > 0 Then
                        PB_NextCard.Image = SpinIcons(Cards.GetValue(cardcount)).Image
                        ToolTip1.SetToolTip(PB_NextCard, Returnitem(Cards.GetValue(cardcount)))
                    Else
                        PB_NextCard.Image = Nothing
                        ToolTip1.SetToolTip(PB_NextCard, "")
                    End If
                    ' GridCardsBackup keeps the full 1 to 52 code for the cell. GridCards keeps
                    ' only the rank 1 to 13 that SetTotals needs, so 31 becomes 5.
                    GridCardsBackup.SetValue(cardno, clickedcard)

                    Do While cardno > 13
                        cardno = cardno - 13
                    Loop
                    GridCards.SetValue(cardno, clickedcard)

                    SetTotals()
                    If clickedcard > 9 Then
                        ' Cells 10 to 16 are written as letters, 10 as "A" through 16 as "G", so
                        ' each cell takes one character in CardsPlayed.
                        CardsPlayed = CardsPlayed & Chr(clickedcard + 55)
                    Else
                        CardsPlayed = CardsPlayed & clickedcard.ToString
                    End If

                    x = 0
                    cardcount = 0
                    busts = 0

                    ' Busts are counted only when this first pass finds no 21.
                    cardcount = Check21s()
                    If cardcount = 0 Then
                        busts = CheckBusts()
                    End If

                    ' Clearing lines changes the totals of the crossing lines, so Check21s runs
                    ' again until a pass finds none, adding each pass to cardcount.
                    x = Check21s()
                    cardcount = cardcount + x
                    Do While x > 0
                        x = Check21s()
                        cardcount = cardcount + x
                    Loop
                    If (cardcount > 0) Or (busts > 0) Then
                        points = CInt(Label_Points.Text)
                        ' The window title set at registration picks the mode. In Anti-Blitz mode
                        ' each 21 costs a point and each bust earns one; in normal mode it is the
                        ' reverse.
                        If Me.Text = AntiCardName & VersionNumber Then
                            points = points - cardcount
                            points = points + busts
                        Else
                            points = points + cardcount
                            points = points - busts
                        End If
                        Label_Points.Text = points.ToString()
                        ' The host is told only when a line scored or busted. Each message carries
                        ' the round and the whole CardsPlayed string.
                        DapiESP(TB_HostName.Text, "Blitz21:Round" & Label_Round.Text & ":" & CardsPlayed, 5000)
                    End If
                    RunBackup()
                End If
            End If
            GridClicked = False
        End If
    End Sub

    ''' <summary>
    ''' Computes eight totals from GridCards cells 1 to 16, laid out four to a row. Totals 1 to 4
    ''' are columns (cells x, x+4, x+8, x+12) and totals 5 to 8 are rows.
    ''' </summary>
    Private Function SetTotals()
        Dim x As Integer
        Dim cardno As Integer
        Dim total As Integer
        Dim ace As Boolean
        For x = 1 To 4
            total = 0
            ace = False
            For x2 As Integer = 0 To 3
                cardno = GridCards.GetValue(x + (x2 * 4))
                ' Empty cells add 0 and ranks above 10 count as 10. An ace counts 1, plus 10 more
                ' if the line is under 12: ace and king give 1 + 10 = 11, which becomes 21.
                If cardno = 1 Then 'Ace
                    ace = True
                ElseIf cardno > 10 Then
                    cardno = 10
                End If
                total = total + cardno
            Next
            If ace = True Then
                If total < 12 Then
                    total = total + 10
                End If
            End If
            CardTotals(x).Text = total.ToString
        Next
        ' Row x covers cells 4x+1 to 4x+4, so total 6 is the sum of cells 5 to 8.
        For x = 0 To 3
            total = 0
            ace = False
            For x2 As Integer = 1 To 4
                cardno = GridCards.GetValue(x2 + (x * 4))
                If cardno = 1 Then 'Ace
                    ace = True
                ElseIf cardno > 10 Then
                    cardno = 10
                End If
                total = total + cardno
            Next
            If ace = True Then
                If total < 12 Then
                    total = total + 10
                End If
            End If
            CardTotals(x + 5).Text = total.ToString
        Next
    End Function

    ''' <summary>
    ''' Counts the lines showing "21", shows them green for half a second, clears them and
    ''' recomputes the totals. It returns the count; when the count is 0 nothing else happens.
    ''' </summary>
    Private Function Check21s() As Integer
        Dim x As Integer
        Dim found21s As Integer = 0
        For x = 1 To 8
            If CardTotals(x).Text = "21" Then
                found21s = found21s + 1
                CardTotals(x).BackColor = Color.Green
            End If
        Next
        If found21s > 0 Then
            ' Refresh paints the new colours before the sleep, since the UI thread is blocked
            ' until the handler returns.
            Me.Refresh()
            Thread.Sleep(500)
            For x = 1 To 8
                If CardTotals(x).Text = "21" Then
                    ClearLine(x)
                    ' Label9 supplies the normal label colour to restore.
                    CardTotals(x).BackColor = Label9.BackColor
                End If
            Next
            Me.Refresh()
            Thread.Sleep(250)
            SetTotals()
        End If
        Return found21s
    End Function

    ''' <summary>
    ''' Works like Check21s for totals above 21, shown in red, reading each total back from its
    ''' label text.
    ''' </summary>
    Private Function CheckBusts() As Integer
        Dim x As Integer
        Dim busts As Integer = 0
        Dim cardno As Integer
        For x = 1 To 8
            cardno = CInt(CardTotals(x).Text)
            If cardno > 21 Then
                busts = busts + 1
                CardTotals(x).BackColor = Color.Red
            End If
        Next
        If busts > 0 Then
            Me.Refresh()
            Thread.Sleep(500)
            For x = 1 To 8
                cardno = CInt(CardTotals(x).Text)
                If cardno > 21 Then
                    ClearLine(x)
                    CardTotals(x).BackColor = Label9.BackColor
                End If
            Next
            Me.Refresh()
            Thread.Sleep(250)
            SetTotals()
        End If
        Return busts

    End Function

    Private Function ClearLine(ByVal Line As Integer)
        Dim x As Integer
        Select Case Line
            Case 1, 2, 3, 4
                For x = 0 To 3
                    GridCards.SetValue(0, Line + (x * 4))
                    GridCardsBackup.SetValue(0, Line + (x * 4))
                    CardsGrid(Line + (x * 4)).Image = Nothing
                    ToolTip1.SetToolTip(CardsGrid(Line + (x * 4)), "")
                Next
            Case 5, 6, 7, 8
                For x = 1 To 4
                    GridCards.SetValue(0, x + (4 * (Line - 5)))
                    GridCardsBackup.SetValue(0, x + (4 * (Line - 5)))
                    CardsGrid(x + (4 * (Line - 5))).Image = Nothing
                    ToolTip1.SetToolTip(CardsGrid(x + (4 * (Line - 5))), "")
                Next
        End Select
    End Function

#Region "Encryption"

    ''' <summary>
    ''' Encrypts with DES in the provider's default CBC mode, using the UTF-8 bytes of the key's
    ''' first 8 characters and a fixed IV, and returns Base64. Any exception returns its message
    ''' instead of cipher text.
    ''' </summary>
    Private Shared Function Encrypt(ByVal strText As String, ByVal strEncrKey As String) As String
        Dim byKey() As Byte = {}

        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        Try
            ' DES needs exactly 8 key bytes, so a key of fewer than 8 characters ends in the Catch
            ' below.
            byKey = System.Text.Encoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(strEncrKey, 8))

            Dim des As New DESCryptoServiceProvider()
            Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(strText)

            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()

            Return Convert.ToBase64String(ms.ToArray())
        Catch ex As Exception
            Return ex.Message
        End Try


    End Function

    ''' <summary>
    ''' Reverses Encrypt with the same key handling and IV. Malformed Base64 returns the exception
    ''' message.
    ''' </summary>
    Private Shared Function Decrypt(ByVal strText As String, ByVal sDecrKey As String) As String
        Dim byKey() As Byte = {}

        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim inputByteArray(strText.Length) As Byte

        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(sDecrKey, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Return System.Text.Encoding.UTF8.GetString(ms.ToArray())

        Catch ex As Exception
            Return ex.Message
        End Try


    End Function


#End Region

#Region "Backup"

    ''' <summary>
    ''' Writes the whole card state as "Name = value" lines, encrypts it and overwrites
    ''' Blitz21Card.hbu in the start-up directory captured at load. It also turns Recover off.
    ''' </summary>
    Private Function RunBackup()
        MI_Recover.Enabled = False ' reset backup selection
        Dim z As Integer
        Dim backup As String = "Blitz21 PlayerCard Backup" & vbNewLine
        backup = backup & "Host = " & TB_HostName.Text & vbNewLine
        backup = backup & "CardsPlayed = " & CardsPlayed & vbNewLine
        backup = backup & "Points = " & Label_Points.Text & vbNewLine
        backup = backup & "Cards Left = " & Label_CardsLeft.Text & vbNewLine
        backup = backup & "Round = " & Label_Round.Text & vbNewLine
        If Me.Text = AntiCardName & VersionNumber Then
            backup = backup & "GameMode = AntiBlitz" & vbNewLine
        Else
            backup = backup & "GameMode = Normal" & vbNewLine
        End If
        For z = 1 To 16
            backup = backup & "GridCards" & z.ToString & " = " & GridCards.GetValue(z).ToString & vbNewLine
        Next
        For z = 1 To 16
            backup = backup & "GridCardsBackup" & z.ToString & " = " & GridCardsBackup.GetValue(z).ToString & vbNewLine
        Next
        For z = 1 To 52
            backup = backup & "Card" & z.ToString & " = " & Cards.GetValue(z).ToString & vbNewLine
        Next
        Dim EncryptedBackup As String
        ' If encryption fails, the exception message is what gets written to the file.
        EncryptedBackup = Encrypt(backup, "jhdfojwi18x90")
        Try
            ' FileMode.Create replaces any earlier backup, and file errors are ignored so play
            ' continues.
            Dim writeto As New FileStream(recoverpath + "\Blitz21Card.hbu", FileMode.Create)
            Dim textwrite As New StreamWriter(writeto)
            textwrite.WriteLine(EncryptedBackup)
            textwrite.Close()
            writeto.Close()
        Catch ex As Exception
            'Do nothing
        End Try
    End Function

#End Region

End Class
