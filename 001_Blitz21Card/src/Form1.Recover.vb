' Restores a saved game from an encrypted backup file in the recovery folder when the Recover menu
' item is clicked. The handler reads and decrypts the whole file, resets the board controls and
' the GridCards, GridCardsBackup and Cards arrays, then fills labels, arrays and card images from
' "Key = value" lines found by searching for a line break followed by each key. Card pictures come
' from SpinIcons and tooltips from Returnitem, both indexed by the stored card number. SetTotals
' runs last so the totals match the restored grid.
Partial Public Class Form1
    Inherits Form

#Region "Buttons"
#Region "Manage Game Recovery records"  '(and MenuItems)
    Sub MI_Recover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Recover.Click
        ' If the backup file is absent, the click does nothing and the current game is kept.
        If IO.File.Exists(recoverpath + "\Blitz21Card.hbu") Then
            Dim HoldTextRead, HoldText As String
            Dim FileToOpen As New System.IO.FileStream(recoverpath + "\Blitz21Card.hbu", IO.FileMode.Open)
            Dim FileReader As New System.IO.StreamReader(FileToOpen)
            HoldTextRead = FileReader.ReadToEnd  'Read in entire file
            FileReader.Close()   'Close file reader
            FileToOpen.Close()   'Close file stream
            ' An empty decrypted result skips the whole restore, so the board is only reset once
            ' there is text to load.
            HoldText = Decrypt(HoldTextRead, "jhdfojwi18x90")   'Decrypt contents of file (to string)
            If HoldText.Length > 0 Then 'Make sure process found some text to deal with!
                Button_Register.BringToFront()
                Dim i, x As Integer
                TB_HostName.Clear()
                For i = 1 To 8
                    CardTotals(i).Text = "0"
                Next
                For i = 1 To 16
                    CardsGrid(i).Image = Nothing
                    Me.ToolTip1.SetToolTip(CardsGrid(i), "")
                Next
                ' Whole arrays are cleared, including index 0, because the loops below fill only
                ' indexes 1 to 16 and 1 to 52.
                Array.Clear(GridCards, 0, GridCards.Length)
                Array.Clear(GridCardsBackup, 0, GridCardsBackup.Length)
                Array.Clear(Cards, 0, Cards.Length)
                PB_NextCard.Image = Nothing
                Label_CardsLeft.Text = "0"
                Label_Points.Text = "0"
                Label_Round.Text = "0"
                CardsPlayed = ""
                ' After the reset the register button is hidden and the deal button shown, so the
                ' restored game carries on from the deal step.
                Button_Register.SendToBack()
                Button_Register.Visible = False
                Button_Register.Enabled = False
                Button_GetDeal.Enabled = True
                Button_GetDeal.Visible = True
                ' The window title follows the mode line and falls back to the normal card name
                ' when no such line exists.
                If InStr(HoldText, vbNewLine + "GameMode = AntiBlitz") <> 0 Then
                    Me.Text = AntiCardName + VersionNumber
                Else
                    Me.Text = CardName + VersionNumber
                End If
                ' Every key is searched with a leading line break, so it only matches at the start
                ' of a line.
                i = InStr(HoldText, vbNewLine + "Host = ") 'Name of host
                If i > 0 Then
                    ' The value runs from just after " = " to the next line break, so "Host = Sam"
                    ' gives "Sam"; if no line break follows, the field stays cleared.
                    i = InStr(i, HoldText, " = ") + 3 : x = InStr(i, HoldText, vbNewLine)
                    If x > i Then
                        TB_HostName.Text = Mid(HoldText, i, x - i)
                    End If
                End If
                i = InStr(HoldText, vbNewLine + "CardsPlayed = ") 'Cards played
                If i > 0 Then
                    i = InStr(i, HoldText, " = ") + 3 : x = InStr(i, HoldText, vbNewLine)
                    If x > i Then
                        CardsPlayed = Mid(HoldText, i, x - i)
                    End If
                End If
                i = InStr(HoldText, vbNewLine + "Points = ") 'Points
                If i > 0 Then
                    ' Starting three characters after the match begins the slice inside the key,
                    ' e.g. "oints = 12", which goes to MakeNumber; the sign comes from a separate
                    ' check for "Points = -".
                    i = i + 3 : x = InStr(i, HoldText, vbNewLine)
                    If x > i Then
                        x = MakeNumber(Mid(HoldText, i, x - i))
                        If InStr(HoldText, vbNewLine + "Points = -") > 0 Then
                            Label_Points.Text = (0 - x).ToString
                        Else
                            Label_Points.Text = x.ToString
                        End If
                    End If
                End If
                i = InStr(HoldText, vbNewLine + "Round = ") 'Round
                If i > 0 Then
                    ' Round uses the same slice from inside the key, converted by MakeNumber.
                    i = i + 3 : x = InStr(i, HoldText, vbNewLine)
                    If x > i Then Label_Round.Text = MakeNumber(Mid(HoldText, i, x - i))
                End If
                For i = 1 To 16  'Generate CardsDeck on record from gridcards
                    ' Including " = " in the search keeps "GridCards1" from matching
                    ' "GridCards10"; the slice from " = ", e.g. " = 7", goes to MakeNumber and
                    ' lands at index i.
                    x = InStr(HoldText, vbNewLine + "GridCards" + i.ToString + " = ")
                    If x > 0 Then
                        x = InStr(x, HoldText, " = ")
                        Dim OA As Integer = InStr(x, HoldText, vbNewLine)
                        If OA > x Then
                            OA = MakeNumber(Mid(HoldText, x, OA - x))
                            GridCards.SetValue(OA, i)
                        End If
                    End If
                Next
                For i = 1 To 52 'Cards to be dealt
                    ' The deck is read the same way, one entry per position 1 to 52.
                    x = InStr(HoldText, vbNewLine + "Card" + i.ToString + " = ")
                    If x > 0 Then
                        x = InStr(x, HoldText, " = ")
                        Dim OA As Integer = InStr(x, HoldText, vbNewLine)
                        If OA > x Then
                            OA = MakeNumber(Mid(HoldText, x, OA - x))
                            Cards.SetValue(OA, i)
                        End If
                    End If
                Next
                For i = 1 To 16  'Generate CardsDeck on record from gridcards
                    x = InStr(HoldText, vbNewLine + "GridCardsBackup" + i.ToString + " = ")
                    If x > 0 Then
                        x = InStr(x, HoldText, " = ")
                        Dim OA As Integer = InStr(x, HoldText, vbNewLine)
                        If OA > x Then
                            OA = MakeNumber(Mid(HoldText, x, OA - x))
                            GridCardsBackup.SetValue(OA, i)
                            ' Only backup grid entries set the pictures; a value of 0 leaves that
                            ' cell blank.
                            If OA > 0 Then
                                CardsGrid(i).Image = SpinIcons(OA).Image
                                Me.ToolTip1.SetToolTip(CardsGrid(i), Returnitem(OA))
                            End If
                        End If
                    End If
                Next
                x = InStr(HoldText, vbNewLine + "Cards Left = ")
                If x > 0 Then
                    x = x + 3 : Dim OA As Integer = InStr(x, HoldText, vbNewLine)
                    If OA > x Then
                        OA = MakeNumber(Mid(HoldText, x, OA - x))
                        ' The cards-left count also picks the next card, e.g. 30 shows Cards(30)
                        ' in PB_NextCard, while 0 clears the picture and tooltip.
                        Label_CardsLeft.Text = OA.ToString
                        If OA > 0 Then
                            PB_NextCard.Image = SpinIcons(Cards.GetValue(OA)).Image
                            Me.ToolTip1.SetToolTip(PB_NextCard, Returnitem(CInt(Cards.GetValue(OA))))
                        Else
                            PB_NextCard.Image = Nothing
                            Me.ToolTip1.SetToolTip(PB_NextCard, "")
                        End If

                    End If
                End If
                ' Totals are recalculated from the restored grid instead of being read from the
                ' file.
                SetTotals()
            End If
        End If
    End Sub
#End Region
#End Region
End Class
