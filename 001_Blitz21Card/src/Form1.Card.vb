' Runs the main window of a Blitz-21 card helper built on the Dapi routines, which it starts with
' the form and stops when the form closes. Registration reads chat text, finds the host who posted
' the latest register prompt and sends them a register message. The form also sends stock chat
' lines and manages a window list from DapiGetVZWindowList, which it can retitle in login order
' and choose from. SetControlArray must fill SpinIcons, CardsGrid and CardTotals before anything
' uses them. Registering swaps the Register button for GetDeal until MI_ReSet clears the game
' arrays and swaps them back.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim i As Integer
		Me.Text = CardName & VersionNumber
		' Keeps the working directory as it was at startup, before anything else runs.
		recoverpath = CurDir()
		DapiStart("Blitz21Card")
		' Must come before the loop below, which reads CardsGrid and fails on unset entries.
		SetControlArray()
		For i = 1 To 16
			Me.Controls.Add(CardsGrid(i))
			' All 16 grid cells share one click handler.
			AddHandler CardsGrid(i).Click, AddressOf BlitzGrid_Click
		Next i
		GB_WindowSelect.BringToFront()
		' Fills the window list without retitling any window.
		Call RefreshWindows(False)
	End Sub

	Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		' Pairs with the DapiStart call made on load.
		DapiStop()
	End Sub

	Public Sub SetControlArray()
		' SpinIcons runs from 0 to 52, the same range of codes that Returnitem names, with
		' PictureBox00 at index 0.
		SpinIcons(0) = PictureBox00
		SpinIcons(1) = PictureBox1
		SpinIcons(2) = PictureBox2
		SpinIcons(3) = PictureBox3
		SpinIcons(4) = PictureBox4
		SpinIcons(5) = PictureBox5
		SpinIcons(6) = PictureBox6
		SpinIcons(7) = PictureBox7
		SpinIcons(8) = PictureBox8
		SpinIcons(9) = PictureBox9
		SpinIcons(10) = PictureBox10
		SpinIcons(11) = PictureBox11
		SpinIcons(12) = PictureBox12
		SpinIcons(13) = PictureBox13
		SpinIcons(14) = PictureBox14
		SpinIcons(15) = PictureBox15
		SpinIcons(16) = PictureBox16
		SpinIcons(17) = PictureBox17
		SpinIcons(18) = PictureBox18
		SpinIcons(19) = PictureBox19
		SpinIcons(20) = PictureBox20
		SpinIcons(21) = PictureBox21
		SpinIcons(22) = PictureBox22
		SpinIcons(23) = PictureBox23
		SpinIcons(24) = PictureBox24
		SpinIcons(25) = PictureBox25
		SpinIcons(26) = PictureBox26
		SpinIcons(27) = PictureBox27
		SpinIcons(28) = PictureBox28
		SpinIcons(29) = PictureBox29
		SpinIcons(30) = PictureBox30
		SpinIcons(31) = PictureBox31
		SpinIcons(32) = PictureBox32
		SpinIcons(33) = PictureBox33
		SpinIcons(34) = PictureBox34
		SpinIcons(35) = PictureBox35
		SpinIcons(36) = PictureBox36
		SpinIcons(37) = PictureBox37
		SpinIcons(38) = PictureBox38
		SpinIcons(39) = PictureBox39
		SpinIcons(40) = PictureBox40
		SpinIcons(41) = PictureBox41
		SpinIcons(42) = PictureBox42
		SpinIcons(43) = PictureBox43
		SpinIcons(44) = PictureBox44
		SpinIcons(45) = PictureBox45
		SpinIcons(46) = PictureBox46
		SpinIcons(47) = PictureBox47
		SpinIcons(48) = PictureBox48
		SpinIcons(49) = PictureBox49
		SpinIcons(50) = PictureBox50
		SpinIcons(51) = PictureBox51
		SpinIcons(52) = PictureBox52

		' CardsGrid and CardTotals are filled from index 1, and every loop over them starts at 1,
		' so index 0 is never set or read.
		CardsGrid(1) = CardGrid1
		CardsGrid(2) = CardGrid2
		CardsGrid(3) = CardGrid3
		CardsGrid(4) = CardGrid4
		CardsGrid(5) = CardGrid5
		CardsGrid(6) = CardGrid6
		CardsGrid(7) = CardGrid7
		CardsGrid(8) = CardGrid8
		CardsGrid(9) = CardGrid9
		CardsGrid(10) = CardGrid10
		CardsGrid(11) = CardGrid11
		CardsGrid(12) = CardGrid12
		CardsGrid(13) = CardGrid13
		CardsGrid(14) = CardGrid14
		CardsGrid(15) = CardGrid15
		CardsGrid(16) = CardGrid16

		CardTotals(1) = Label_Column1
		CardTotals(2) = Label_Column2
		CardTotals(3) = Label_Column3
		CardTotals(4) = Label_Column4
		CardTotals(5) = Label_Column5
		CardTotals(6) = Label_Column6
		CardTotals(7) = Label_Column7
		CardTotals(8) = Label_Column8
	End Sub

	Private Sub Button_WTG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WTG.Click
		Dim wdiff As TimeSpan
		' The button stays disabled while DapiSpeak runs and while the wait below runs, so
		' repeated clicks cannot stack the message.
		Button_WTG.Enabled = False
		WT1 = Now
		DapiSpeak("WTG ´", 5000)
		WT2 = Now
		wdiff = WT2.Subtract(WT1)
		' Spins on the UI thread until at least 300 ms have passed since WT1. The time spent
		' inside DapiSpeak counts, so a call slower than 300 ms skips the loop entirely.
		While wdiff.TotalMilliseconds < 300
			WT2 = Now
			wdiff = WT2.Subtract(WT1)
		End While
		Button_WTG.Enabled = True
	End Sub

	Private Sub Button_GoodLuck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GoodLuck.Click
		Dim wdiff As TimeSpan
		Button_GoodLuck.Enabled = False
		GL1 = Now
		DapiSpeak("Good Luck Everyone ´", 5000)
		GL2 = Now
		wdiff = GL2.Subtract(GL1)
		While wdiff.TotalMilliseconds < 300
			GL2 = Now
			wdiff = GL2.Subtract(GL1)
		End While
		Button_GoodLuck.Enabled = True
	End Sub

	Private Sub Button_TYforHosting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TYforHosting.Click
		Dim wdiff As TimeSpan
		Button_TYforHosting.Enabled = False
		' With no host name nothing is sent, and the error box is shown instead.
		If TB_HostName.Text <> "" Then
			TY1 = Now
			' When DapiIsButtonActive(10) is true, the host's name goes inside the text given to
			' DapiSpeak. Otherwise the host name is passed as the first argument of DapiESP.
			If DapiIsButtonActive(10) = True Then
				DapiSpeak("Thank you for hosting " & TB_HostName.Text & "·", 5000)
			Else
				DapiESP(TB_HostName.Text, "Thank you for hosting ·", 5000)
			End If
			TY2 = Now
			wdiff = TY2.Subtract(TY1)
			While wdiff.TotalMilliseconds < 300
				TY2 = Now
				wdiff = TY2.Subtract(TY1)
			End While
		Else
			MsgBox("Error, No Host Name")
		End If
		Button_TYforHosting.Enabled = True
	End Sub

	Private Sub MI_ViewWindowSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ViewWindowSelect.Click
		GB_WindowSelect.BringToFront()
		' Showing and hiding always set Enabled and Visible together, so a hidden panel also
		' cannot take input.
		GB_WindowSelect.Enabled = True
		GB_WindowSelect.Visible = True
	End Sub

	Private Sub Button_ExitWindowSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ExitWindowSelect.Click
		GB_WindowSelect.SendToBack()
		GB_WindowSelect.Enabled = False
		GB_WindowSelect.Visible = False
	End Sub

	Private Sub Button_dapiRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button_dapiRefresh.Click
		Call RefreshWindows(False)
	End Sub

	Private Sub RadioButton1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton1.Click
		DapiSetVZWindow(1)
	End Sub

	Private Sub RadioButton2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton2.Click
		DapiSetVZWindow(2)
	End Sub

	Private Sub RadioButton3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton3.Click
		DapiSetVZWindow(3)
	End Sub

	Private Sub RadioButton4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton4.Click
		DapiSetVZWindow(4)
	End Sub

	Private Sub RadioButton5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton5.Click
		DapiSetVZWindow(5)
	End Sub

	Private Sub RadioButton6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton6.Click
		' The sixth radio button selects window 0, while buttons 1 to 5 select windows 1 to 5.
		DapiSetVZWindow(0)
	End Sub

	Private Sub Button_RenameWindows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_RenameWindows.Click
		Call RefreshWindows(True)
	End Sub

	Private Function RefreshWindows(ByVal Rename As Boolean)
		Dim d1 As Object
		' Fills a buffer of 32678 NUL characters, and its length is passed along with it.
		d1 = New String(Chr(0), 32678)

		d1 = DapiGetVZWindowList(d1, Len(d1), 1000)

		' Retitling needs a list longer than 7 characters. Without renaming, the list only fills
		' the text boxes.
		If Rename And d1.length > 7 Then
			Dim Spos As Integer
			Dim Locpos As Integer
			Dim Epos As Integer
			Dim Lastpos As Integer
			Spos = 1
			Locpos = 1
			Lastpos = 1

			' Walks the comma list, giving each name its position. For "A,B": the first pass finds
			' the comma at 2 and names "A" as 1. The second finds no comma, so Epos is 4, it names
			' "B" as 2, and the loop ends.
			While Spos > 0 And d1.length > 0
				Spos = InStr(Locpos, d1, ",")
				If Spos > 0 Then
					Epos = Spos
				Else
					Epos = d1.length + 1
				End If
				NameWindow(Mid(d1, Locpos, Epos - Locpos), Lastpos)
				Locpos = Spos + 1
				Lastpos += 1
			End While
		End If
		' NameWindow borrows TextBox11 as a scratch buffer, so TextBox11 must be refilled here
		' after any renaming.
		' The names in the list are separated by commas; missing ones leave their slot empty.
		Dim Names() As String = Split(d1 & ",,,,", ",")
		' Only the first five names are shown, and any further names are ignored here.
		TextBox11.Text = Names(0)
		TextBox12.Text = Names(1)
		TextBox13.Text = Names(2)
		TextBox14.Text = Names(3)
		TextBox15.Text = Names(4)

		' Sets the Radio button of the first Avie Found.
		RadioButton6.Checked = True
		' Before the boxes are checked, the selection is reset to window 0, so a stale choice of a
		' window that has gone cannot remain.
		Call RadioButton6_Click(RadioButton6, EventArgs.Empty)
		' Each slot with a name enables its radio button and gets an ordinal prefix. An empty slot
		' disables its button.
		If TextBox11.Text = "" Then
			RadioButton1.Enabled = False
		Else
			RadioButton1.Enabled = True
			d1 = TextBox11.Text
			TextBox11.Text = "1st Avie Logged in - "
			TextBox11.AppendText(d1)
		End If
		If TextBox12.Text = "" Then
			RadioButton2.Enabled = False
		Else
			RadioButton2.Enabled = True
			d1 = TextBox12.Text
			TextBox12.Text = "2nd Avie Logged in - "
			TextBox12.AppendText(d1)
		End If
		If TextBox13.Text = "" Then
			RadioButton3.Enabled = False
		Else
			RadioButton3.Enabled = True
			d1 = TextBox13.Text
			TextBox13.Text = "3rd Avie Logged in - "
			TextBox13.AppendText(d1)
		End If
		If TextBox14.Text = "" Then
			RadioButton4.Enabled = False
		Else
			RadioButton4.Enabled = True
			d1 = TextBox14.Text
			TextBox14.Text = "4th Avie Logged in - "
			TextBox14.AppendText(d1)
		End If
		If TextBox15.Text = "" Then
			RadioButton5.Enabled = False
		Else
			RadioButton5.Enabled = True
			d1 = TextBox15.Text
			TextBox15.Text = "5th Avie Logged in - "
			TextBox15.AppendText(d1)
		End If
	End Function

	Private Function NameWindow(ByVal Name As String, ByVal whichnumber As Integer)
		Dim Myhwnd As Integer
		Dim Result As Long
		Dim SearchName As String
		SearchName = vbNullString

		' Win32 FindWindow is called with Name as the class name and no title, so it matches the
		' first top-level window of that class. A result of 0 means no window was found, and then
		' nothing changes.
		Myhwnd = FindWindow(Name, SearchName)
		If Myhwnd > 0 Then
			Result = SendMessageByNum(Myhwnd, WM_GETTEXTLENGTH, 0, 0)
			' The buffer is one character longer than the reported length, to leave room for the
			' terminating NUL that WM_GETTEXT writes.
			Dim Buffer As New System.Text.StringBuilder(CInt(Result) + 1)
			Result = SendMessageByString(Myhwnd, WM_GETTEXT, Result + 1, Buffer)
			TextBox11.Text = Buffer.ToString

			' Drops any earlier " |-| " suffix so repeated renames do not pile up. For example,
			' "Chat |-| 1st Logged in - X" becomes "Chat", and at position 2 it is retitled "Chat
			' |-| 2nd Logged in - Y".
			Result = InStr(TextBox11.Text, " |-| ")
			If Result > 0 Then
				TextBox11.Text = Mid(TextBox11.Text, 1, Result - 1)
			End If
			If whichnumber = 1 Then
				Result = SetWindowText(Myhwnd, TextBox11.Text & " |-| 1st Logged in - " & Name)
			ElseIf whichnumber = 2 Then
				Result = SetWindowText(Myhwnd, TextBox11.Text & " |-| 2nd Logged in - " & Name)
			ElseIf whichnumber = 3 Then
				Result = SetWindowText(Myhwnd, TextBox11.Text & " |-| 3rd Logged in - " & Name)
			Else
				' Positions of 4 and above all use "th", such as "5th".
				Result = SetWindowText(Myhwnd, TextBox11.Text & " |-| " & whichnumber.ToString & "th Logged in - " & Name)
			End If

		End If

	End Function

	Private Sub Button_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Register.Click
		Dim PromptPos, BlitzPos, FoundPos, LineStart As Integer
		Dim ChatBuffer As Object
		Dim AntiBlitz As Boolean

		Button_Register.Enabled = False

		If DapiIsVZThere() = False Then
			MsgBox("VZones is not running")
			Button_Register.Enabled = True
			Exit Sub
		End If
		ChatBuffer = New String(Chr(0), 32678)
		PromptPos = 1
		BlitzPos = 1
		FoundPos = 1
		LineStart = 1
		AntiBlitz = False

		' Read the entire top section of BB
		RTB_Temp.Text = DapiGetText(ChatBuffer, Len(ChatBuffer), 1500)
		' Five characters or fewer counts as no reply, and the user is asked to retry.
		If RTB_Temp.TextLength > 5 Then
			' found something in the BB
			TB_HostName.Text = ""
			PromptPos = 0
			BlitzPos = 1
			FoundPos = 1
			' After this loop PromptPos holds the start of the last Blitz-21 prompt and LineStart holds
			' the one before it. PromptPos stays 0 if there is none.
			While BlitzPos > 0
				' Each match moves the search past itself. LineStart keeps the previous prompt
				' position, which is 0 when only one prompt exists.
				BlitzPos = InStr(PromptPos + 1, RTB_Temp.Text, ":  * Blitz-21: Please Register Your Card Now * ")
				If BlitzPos > 0 Then
					'BB Line  : 
					LineStart = PromptPos
					PromptPos = BlitzPos
				End If
			End While
			While FoundPos > 0
				' Searches only after the last Blitz-21 prompt, so an Anti-Blitz prompt counts
				' only if it is newer. Finding one sets AntiBlitz.
				FoundPos = InStr(PromptPos + 1, RTB_Temp.Text, ":  * Anti-Blitz: Please Register Your Card Now * ")
				If FoundPos > 0 Then
					'BB Line  : 
					AntiBlitz = True
					LineStart = PromptPos
					PromptPos = FoundPos
				End If
			End While


			If PromptPos > 0 Then
				' got a BB line
				' Find the final Enter
				FoundPos = LineStart
				' Moves LineStart to the last line feed before the prompt. When no line feed lies
				' in between, LineStart stays where it was.
				While FoundPos < PromptPos
					FoundPos = InStr(LineStart + 1, RTB_Temp.Text, Chr(10))
					If FoundPos = 0 Then Exit While
					If FoundPos < PromptPos Then
						LineStart = FoundPos
					End If
				End While
				' look for the first : 
				FoundPos = InStr(LineStart + 1, RTB_Temp.Text, ": ")
				' The host name is the text from just after LineStart up to the first ": ". For
				' "ab\nHost:  * Blitz-21…", LineStart is 3 and FoundPos is 8, so Mid(text, 4, 4)
				' gives "Host".
				TB_HostName.Text = Mid(RTB_Temp.Text, LineStart + 1, FoundPos - LineStart - 1)

			End If
			If TB_HostName.Text = "" Then
				MsgBox("Error No Host Found")
				Button_Register.Enabled = True
			Else
				' We have a hostname
				If AntiBlitz Then
					' The message sent and the window title both follow the kind of prompt found.
					DapiESP(TB_HostName.Text, "AntiBlitz:RegisterMe", 5000)
					Me.Text = AntiCardName & VersionNumber
				Else
					' Blitz Card
					DapiESP(TB_HostName.Text, "Blitz21:RegisterMe", 5000)
					Me.Text = CardName & VersionNumber
				End If

				RunBackup()

				' On success the Register button stays hidden and disabled. Only MI_ReSet brings
				' it back.
				Button_Register.SendToBack()
				Button_Register.Visible = False
				Button_GetDeal.Enabled = True
				Button_GetDeal.Visible = True
			End If
		Else
			MsgBox("DapiTimeOut... Please try again")
			Button_Register.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Returns 0 when the string holds no digits. Otherwise it returns the digits as a string, so
	''' "R2-d5" gives "25".
	''' </summary>
	Private Function MakeNumber(ByVal code As String)
		' this takes in a string and removes all the non numburic characters
		Dim i, x As Integer
		Dim answer As String
		For i = 1 To code.Length
			x = Asc(Mid(code, i, 1))
			If 47 < x And x < 58 Then
				answer = answer & Mid(code, i, 1)
			End If
		Next i
		If answer = "" Then
			MakeNumber = 0
		Else
			MakeNumber = answer
		End If
	End Function
	Private Function MakeNumber2(ByVal code As String)
		' this takes in a string and removes all the non numburic characters
		' except the first - 
		Dim i, x As Integer
		Dim answer As String
		Dim neg As Boolean
		answer = ""
		neg = False
		For i = 1 To code.Length
			x = Asc(Mid(code, i, 1))
			If 47 < x And x < 58 Then
				answer = answer & Mid(code, i, 1)
			ElseIf x = 45 And answer.Length = 0 Then
				' dash
				neg = True
			End If
		Next i
		If answer = "" Then
			MakeNumber2 = 0
		Else
			If neg Then
				i = CInt(answer)
				MakeNumber2 = -i
			Else
				MakeNumber2 = answer
			End If
		End If
	End Function

	Private Function Returnitem(ByVal Spin As Integer)
		' Codes run in blocks of 13 per suit: spades 1–13, clubs 14–26, diamonds 27–39 and hearts
		' 40–52. A number card subtracts its block's offset, so 30 gives 30−26, which is "4 of
		' Dimonds". Code 0 is the Joker, and any other value gives "".
		Select Case Spin
			Case 0
				Returnitem = "Joker"
			Case 1
				Returnitem = "Ace of Spades"
			Case 2 To 10
				Returnitem = Spin.ToString & " of Spades"
			Case 11
				Returnitem = "Jack of Spades"
			Case 12
				Returnitem = "Queen of Spades"
			Case 13
				Returnitem = "King of Spades"
			Case 14
				Returnitem = "Ace of Clubs"
			Case 15 To 23
				Returnitem = (Spin - 13).ToString & " of Clubs"
			Case 24
				Returnitem = "Jack of Clubs"
			Case 25
				Returnitem = "Queen of Clubs"
			Case 26
				Returnitem = "King of Clubs"
			Case 27
				Returnitem = "Ace of Dimonds"
			Case 28 To 36
				Returnitem = (Spin - 26).ToString & " of Dimonds"
			Case 37
				Returnitem = "Jack of Dimonds"
			Case 38
				Returnitem = "Queen of Dimonds"
			Case 39
				Returnitem = "King of Dimonds"
			Case 40
				Returnitem = "Ace of Hearts"
			Case 41 To 49
				Returnitem = (Spin - 39).ToString & " of Hearts"
			Case 50
				Returnitem = "Jack of Hearts"
			Case 51
				Returnitem = "Queen of Hearts"
			Case 52
				Returnitem = "King of Hearts"
			Case Else
				Returnitem = ""
		End Select
	End Function

	' Options
	Private Sub MI_AlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_AlwaysOnTop.Click
		' The menu check mark decides the new state, and TopMost is flipped to match it.
		If MI_AlwaysOnTop.Checked = True Then
			TopMost = False
			MI_AlwaysOnTop.Checked = False
		Else
			TopMost = True
			MI_AlwaysOnTop.Checked = True
		End If
	End Sub
	Private Sub MI_ReSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ReSet.Click
		Dim i As Integer
		' After confirmation, the form returns to its state before registration: Register shows
		' and GetDeal hides.
		If MsgBox("Are you sure ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
			Me.Text = CardName & VersionNumber
			Button_GetDeal.SendToBack()
			Button_Register.Visible = True
			Button_Register.Enabled = True
			Button_GetDeal.Enabled = False
			Button_GetDeal.Visible = False
			TB_HostName.Clear()
			' Clear totals
			For i = 1 To 8
				CardTotals(i).Text = "0"
			Next i
			' clear the icons
			For i = 1 To 16
				CardsGrid(i).Image = Nothing
				ToolTip1.SetToolTip(CardsGrid(i), "")
			Next i


			' Array.Clear sets every element of the grid, backup and deck arrays to its default,
			' keeping their lengths.
			Array.Clear(GridCards, 0, GridCards.Length)
			Array.Clear(GridCardsBackup, 0, GridCardsBackup.Length)

			Array.Clear(Cards, 0, Cards.Length)
			PB_NextCard.Image = Nothing
			Label_CardsLeft.Text = "0"
			Label_Points.Text = "0"
			Label_Round.Text = "0"
			CardsPlayed = ""
			' Recovery is offered again once the game state has been cleared.
			MI_Recover.Enabled = True
		End If
	End Sub

	Private Sub MI_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Exit.Click
		Me.Close()
	End Sub
End Class
