/*
 * Reads the most recent deal that the host in TB_HostName sent by ESP out of the chat text, checks
 * it, and loads a 52-card deck into Cards. Each grid click places the next card, rescores the four
 * columns and four rows, and clears lines that reach 21 or go over. It then adjusts the points and
 * sends the played cells back to the host. After each loaded deal and each placed card, RunBackup
 * saves the game as "key = value" lines, DES-encrypted and Base64-encoded. MI_Recover_Click reads
 * that file back into the labels, arrays and card images. The window title doubles as the
 * game-mode flag, and the labels double as game state.
 */
using System;
using System.Drawing;
using System.IO;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace Blitz21CardNWS
{
	// The deal, the grid and its scoring, and the encrypted backup: the VB card's Form1.Game.vb
	// and Form1.Recover.vb.
	public partial class Form1
	{
		/// <summary>
		/// Encrypt and Decrypt use only the first eight characters of this as the DES key.
		/// </summary>
		private const string BackupKey = "jhdfojwi18x90";

		/// <summary>
		/// The host's ESP characters that stand for others: "!" to "*" for "°" to "¹", and "-" for
		/// "|", which separates the deal's fields.
		/// </summary>
		private static string Unescape(string coded)
		{
			// Characters pair by index, so both strings must stay the same length; no "to"
			// character appears in "from", so the order of replacements does not matter.
			string from = "!+#$%&'()*-", to = "°±²³´µ¶·¸¹|";
			for (int i = 0; i < from.Length; i++)
			{
				coded = coded.Replace(from[i], to[i]);
			}
			return coded;
		}

		private void Button_GetDeal_Click(object sender, EventArgs e)
		{
			int Round, StartSearch, DealStart, TextEnd, PointsStart, charvalue, keycode, CurrentPoints;
			string Deal, Avie, EncAvie, text, host;
			Button_GetDeal.Enabled = false;

			RTB_Temp.Clear();
			// A buffer of 32678 NUL characters goes to DapiGetText with its length and a 5000
			// timeout.
			string ChatBuffer = new string('\0', 32678);
			RTB_Temp.Text = DapiGetText(ChatBuffer, ChatBuffer.Length, 5000);
			text = RTB_Temp.Text;
			host = TB_HostName.Text;
			StartSearch = 1;
			DealStart = 1;
			// Each hit moves DealStart one past it, so the loop ends holding one past the start of
			// the last deal line; DealStart still 1 means no match.
			while (StartSearch > 0)
			{
				StartSearch = Strings.InStr(DealStart, text, "\nESP from " + host + ": Blitz21Deal");
				if (StartSearch > 0) DealStart = StartSearch + 1;
			}
			if (DealStart == 1)
			{
				Interaction.MsgBox("No Deals Found");
				Button_GetDeal.Enabled = true;
				return;
			}
			// For a 3-character host with the line break at 1, "Blitz21Deal" starts at 16 and
			// DealStart becomes 2 + 16 = 18, so DealStart + 9 = 27 is the first character after
			// "Blitz21Deal", where the round begins.
			DealStart = DealStart + (host.Length + 13);
			// StartSearch is now the end of the deal line, PointsStart the first bar and TextEnd
			// the second.
			StartSearch = Strings.InStr(DealStart, text, "\n");
			PointsStart = Strings.InStr(DealStart, text, "|");
			TextEnd = Strings.InStr(PointsStart + 1, text, "|");
			// The text after the second bar is host.Length + 106 characters: the coded host, a key
			// character, a start-flag character and 104 card characters; so StartSearch - TextEnd
			// must be 107 + host.Length.
			if (PointsStart > 0 && TextEnd > PointsStart && TextEnd < StartSearch && (StartSearch - TextEnd == (107 + host.Length)))
			{
				Round = Convert.ToInt32(MakeNumber(Strings.Mid(text, DealStart + 9, PointsStart - DealStart - 9)));
				// The points field runs from the first bar, included, up to the second bar.
				CurrentPoints = Convert.ToInt32(MakeNumber2(Strings.Mid(text, PointsStart, TextEnd - PointsStart)));
				PointsStart = TextEnd + 1;
				Deal = Unescape(Strings.Mid(text, PointsStart, StartSearch - PointsStart));
				EncAvie = Strings.Mid(Deal, 1, host.Length);
				// This key character sets both the host check below and the card key passed to
				// SetDeal (charvalue + 73).
				charvalue = Strings.Asc(Strings.Mid(Deal, host.Length + 1, 1)) - 68;
				Avie = "";
				for (int x = 1; x <= host.Length; x++)
				{
					// Each host character is shifted by charvalue + 8 and wrapped down by 180
					// while over 250; with charvalue 2, a code of 245 becomes 255 and then 75.
					keycode = Strings.Asc(Strings.Mid(host, x, 1)) + (charvalue + 8);
					while (keycode > 250)
					{
						keycode = keycode - 180;
					}
					Avie = Avie + Strings.Chr(keycode);
				}
				// Avie is unescaped like the deal text, so characters changed in transit still
				// compare equal.
				if (Unescape(Avie) == EncAvie)
				{
					// The confirmation only appears when this round matches the round already
					// shown.
					if (Round.ToString() != Label_Round.Text || Interaction.MsgBox("You have already taken this deal, taking it again will NOT reset anything already sent to hoster" + Constants.vbNewLine + "Are you sure you want to take this again?", MsgBoxStyle.YesNo) == MsgBoxResult.Yes)
					{
						// The deal counts as started when the flag character equals 66 +
						// charvalue, or a "Timer Started" line for this round from the host
						// follows the deal in the chat text.
						if (Strings.Asc(Strings.Mid(Deal, host.Length + 2, 1)) - 66 - charvalue == 0
							|| Strings.InStr(DealStart, text, "\n" + host + ": ** Timer Started for Round " + Round.ToString() + " - Get Your Cards Now **") > 0)
						{
							Label_Round.Text = Round.ToString();
							Label_Points.Text = CurrentPoints.ToString();
							// The cards begin after the coded host and the two key characters.
							SetDeal(Strings.Mid(Deal, host.Length + 3), charvalue + 73);
						}
						else
						{
							Interaction.MsgBox("Error, Round not started yet");
						}
					}
				}
				else
				{
					Interaction.MsgBox("Error, Invalid Avie Sent ESPs");
				}
			}
			else
			{
				Interaction.MsgBox("Error, Invalid Deal Received");
			}
			Button_GetDeal.Enabled = true;
		}

		private void SetDeal(string Deal, int KeyCode)
		{
			int cardno, cardsuit;
			// A deal of any other length is ignored without a message.
			if (Deal.Length == 104)
			{
				CardsPlayed = "";
				Array.Clear(Cards, 0, 53);
				Array.Clear(GridCards, 0, 17);
				Array.Clear(GridCardsBackup, 0, 17);
				for (int x = 1; x <= 16; x++)
				{
					CardsGrid[x].Image = null;
					ToolTip1.SetToolTip(CardsGrid[x], "");
				}
				SetTotals();
				// Each card is a suit and a number character; the first pair is the first card
				// to come, so it goes to Cards[52].
				for (int x = 1; x <= 52; x++)
				{
					// Subtracting the key and reducing gives suit 1 to 4 and number 1 to 13; suit
					// 2 with number 1 gives card 14.
					cardsuit = Strings.Asc(Deal[x * 2 - 2]) - KeyCode;
					while (cardsuit > 4)
					{
						cardsuit = cardsuit - 4;
					}
					cardno = Strings.Asc(Deal[x * 2 - 1]) - KeyCode;
					while (cardno > 13)
					{
						cardno = cardno - 13;
					}
					Cards[53 - x] = cardno + (cardsuit - 1) * 13;
				}
				Label_CardsLeft.Text = "52";
				// Cards are dealt from Cards[52] downwards, so Cards[n] is the next card while n
				// cards are left.
				PB_NextCard.Image = SpinIcons[Cards[52]].Image;
				ToolTip1.SetToolTip(PB_NextCard, Returnitem(Cards[52]));
				RunBackup();
			}
		}

		private void BlitzGrid_Click(object sender, EventArgs e)
		{
			int clickedcard, cardcount, cardno, busts, x, points;

			// GridClicked blocks a second click from starting while this one is being handled,
			// including the pauses in ClearLines.
			if (GridClicked) return;
			GridClicked = true;
			if (Label_CardsLeft.Text != "0")
			{
				// The cell number comes from the clicked control's name; only empty cells, with
				// GridCards 0, take a card.
				clickedcard = int.Parse(MakeNumber(((Control)sender).Name));
				if (GridCards[clickedcard] == 0)
				{
					cardcount = int.Parse(Label_CardsLeft.Text);
					cardno = Cards[cardcount];
					CardsGrid[clickedcard].Image = SpinIcons[cardno].Image;
					ToolTip1.SetToolTip(CardsGrid[clickedcard], Returnitem(cardno));
					cardcount = cardcount - 1;
					Label_CardsLeft.Text = cardcount.ToString();
					if (cardcount > 0)
					{
						PB_NextCard.Image = SpinIcons[Cards[cardcount]].Image;
						ToolTip1.SetToolTip(PB_NextCard, Returnitem(Cards[cardcount]));
					}
					else
					{
						PB_NextCard.Image = null;
						ToolTip1.SetToolTip(PB_NextCard, "");
					}
					GridCardsBackup[clickedcard] = cardno;
					// GridCards keeps the rank for scoring and GridCardsBackup the full card for
					// images: card 27 gives (26 % 13) + 1 = 1, an ace.
					GridCards[clickedcard] = (cardno - 1) % 13 + 1;
					SetTotals();
					// Cells 1 to 9 are sent as digits, and 10 to 16 as "A" to "G" (10 + 55 = 65).
					CardsPlayed = CardsPlayed + (clickedcard > 9 ? ((char)(clickedcard + 55)).ToString() : clickedcard.ToString());

					busts = 0;
					// Busts count only when no line made 21; lines that the clearing makes 21 in
					// turn count too.
					cardcount = Check21s();
					// The first Check21s result also serves as the running count of lines made 21.
					if (cardcount == 0)
					{
						busts = CheckBusts();
					}
					do
					{
						x = Check21s();
						cardcount = cardcount + x;
					} while (x > 0);
					if (cardcount > 0 || busts > 0)
					{
						points = int.Parse(Label_Points.Text);
						// In the anti mode each 21 costs a point and each bust earns one. With two
						// 21s and no busts, a normal game gains 2 and an anti game loses 2.
						if (this.Text == AntiCardName + VersionNumber)
						{
							points = points - cardcount + busts;
						}
						else
						{
							points = points + cardcount - busts;
						}
						Label_Points.Text = points.ToString();
						// The host is sent the round and the whole CardsPlayed string, and only
						// when some line was cleared.
						DapiESP(TB_HostName.Text, "Blitz21:Round" + Label_Round.Text + ":" + CardsPlayed, 5000);
					}
					RunBackup();
				}
			}
			GridClicked = false;
		}

		/// <summary>
		/// Totals 1 to 4 are the columns (cells x, x + 4, x + 8, x + 12), 5 to 8 the rows. A face
		/// card counts 10, an ace 11 while the line stays under 22, else 1.
		/// </summary>
		private void SetTotals()
		{
			for (int line = 1; line <= 8; line++)
			{
				int total = 0;
				bool ace = false;
				for (int x2 = 0; x2 <= 3; x2++)
				{
					int cardno = GridCards[line <= 4 ? line + x2 * 4 : (line - 5) * 4 + x2 + 1];
					if (cardno == 1)
					{
						ace = true;
					}
					else if (cardno > 10)
					{
						cardno = 10;
					}
					total = total + cardno;
				}
				// At most one ace is raised to 11: ace, ace and 9 total 11, so the line scores 21.
				if (ace && total < 12)
				{
					total = total + 10;
				}
				CardTotals[line].Text = total.ToString();
			}
		}

		private int Check21s()
		{
			return ClearLines(total => total == 21, Color.Green);
		}

		private int CheckBusts()
		{
			return ClearLines(total => total > 21, Color.Red);
		}

		/// <summary>
		/// Shows the lines whose totals match in the colour for a moment, clears them and counts
		/// them.
		/// </summary>
		private int ClearLines(Func<int, bool> matches, Color colour)
		{
			int found = 0;
			for (int x = 1; x <= 8; x++)
			{
				// The totals labels stay unchanged until SetTotals at the end, so the second pass
				// clears the same lines even after shared cells are emptied.
				if (matches(int.Parse(CardTotals[x].Text)))
				{
					found = found + 1;
					CardTotals[x].BackColor = colour;
				}
			}
			if (found > 0)
			{
				// Refresh paints the colours before the UI thread sleeps 500 ms.
				this.Refresh();
				Thread.Sleep(500);
				for (int x = 1; x <= 8; x++)
				{
					if (matches(int.Parse(CardTotals[x].Text)))
					{
						ClearLine(x);
						CardTotals[x].BackColor = Label9.BackColor;
					}
				}
				this.Refresh();
				Thread.Sleep(250);
				SetTotals();
			}
			return found;
		}

		private void ClearLine(int Line)
		{
			for (int x = 0; x <= 3; x++)
			{
				// This maps cells the same way SetTotals does; both grid arrays are zeroed so the
				// scoring and the backup agree.
				int cell = Line <= 4 ? Line + x * 4 : (Line - 5) * 4 + x + 1;
				GridCards[cell] = 0;
				GridCardsBackup[cell] = 0;
				CardsGrid[cell].Image = null;
				ToolTip1.SetToolTip(CardsGrid[cell], "");
			}
		}

		/// <summary>
		/// Encrypt and Decrypt share this fixed IV, so a saved backup decrypts with the same key.
		/// </summary>
		private static readonly byte[] IV = { 0x12, 0x34, 0x56, 0x78, 0x90, 0xAB, 0xCD, 0xEF };

		private static string Encrypt(string strText, string strEncrKey)
		{
			try
			{
				byte[] byKey = Encoding.UTF8.GetBytes(strEncrKey.Substring(0, 8));
				DESCryptoServiceProvider des = new DESCryptoServiceProvider();
				byte[] inputByteArray = Encoding.UTF8.GetBytes(strText);
				MemoryStream ms = new MemoryStream();
				CryptoStream cs = new CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write);
				cs.Write(inputByteArray, 0, inputByteArray.Length);
				cs.FlushFinalBlock();
				return Convert.ToBase64String(ms.ToArray());
			}
			catch (Exception ex)
			{
				// On failure the exception's message is returned in place of the Base64 text.
				return ex.Message;
			}
		}

		private static string Decrypt(string strText, string sDecrKey)
		{
			try
			{
				byte[] byKey = Encoding.UTF8.GetBytes(sDecrKey.Substring(0, 8));
				DESCryptoServiceProvider des = new DESCryptoServiceProvider();
				byte[] inputByteArray = Convert.FromBase64String(strText);
				MemoryStream ms = new MemoryStream();
				CryptoStream cs = new CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write);
				cs.Write(inputByteArray, 0, inputByteArray.Length);
				cs.FlushFinalBlock();
				return Encoding.UTF8.GetString(ms.ToArray());
			}
			catch (Exception ex)
			{
				// On failure the exception's message is returned in place of the plain text.
				return ex.Message;
			}
		}

		private void RunBackup()
		{
			// Recover is disabled once a backup of the current game is being written.
			MI_Recover.Enabled = false;
			string nl = Constants.vbNewLine;
			// Every line, the title included, ends with a line break, so BackupValue can match
			// each key with a break in front of it.
			StringBuilder backup = new StringBuilder("Blitz21 PlayerCard Backup" + nl);
			backup.Append("Host = " + TB_HostName.Text + nl);
			backup.Append("CardsPlayed = " + CardsPlayed + nl);
			backup.Append("Points = " + Label_Points.Text + nl);
			backup.Append("Cards Left = " + Label_CardsLeft.Text + nl);
			backup.Append("Round = " + Label_Round.Text + nl);
			// The game mode is taken from the window title, which MI_Recover_Click sets again on
			// restore.
			backup.Append(this.Text == AntiCardName + VersionNumber ? "GameMode = AntiBlitz" + nl : "GameMode = Normal" + nl);
			for (int z = 1; z <= 16; z++)
			{
				backup.Append("GridCards" + z + " = " + GridCards[z] + nl);
			}
			for (int z = 1; z <= 16; z++)
			{
				backup.Append("GridCardsBackup" + z + " = " + GridCardsBackup[z] + nl);
			}
			for (int z = 1; z <= 52; z++)
			{
				backup.Append("Card" + z + " = " + Cards[z] + nl);
			}
			try
			{
				// FileMode.Create overwrites the previous backup. The line break that WriteLine
				// adds is whitespace, which Convert.FromBase64String skips.
				using (StreamWriter textwrite = new StreamWriter(new FileStream((string)recoverpath + "\\Blitz21Card.hbu", FileMode.Create)))
				{
					textwrite.WriteLine(Encrypt(backup.ToString(), BackupKey));
				}
			}
			catch (Exception)
			{
				// The game goes on without a backup.
			}
		}

		/// <summary>
		/// The value of the backup's line "key = value", or null when the key is not there or
		/// its value is empty. Every key is matched with a line break in front of it.
		/// </summary>
		private static string BackupValue(string backup, string key)
		{
			// The leading break and the trailing " = " keep "GridCards1" from matching
			// "GridCards10" and "Card1" from matching "GridCards1".
			int i = Strings.InStr(backup, Constants.vbNewLine + key + " = ");
			if (i == 0)
			{
				return null;
			}
			i = Strings.InStr(i, backup, " = ") + 3;
			int x = Strings.InStr(i, backup, Constants.vbNewLine);
			// An empty value leaves x equal to i, which returns null.
			return x > i ? Strings.Mid(backup, i, x - i) : null;
		}

		private void MI_Recover_Click(object sender, EventArgs e)
		{
			string path = (string)recoverpath + "\\Blitz21Card.hbu";
			// Without a recovery file the current game is left as it is.
			if (!File.Exists(path))
			{
				return;
			}
			string HoldText = Decrypt(File.ReadAllText(path), BackupKey);
			if (HoldText.Length == 0)
			{
				return;
			}
			Button_Register.BringToFront();
			TB_HostName.Clear();
			ClearCard();
			Button_Register.SendToBack();
			Button_Register.Visible = false;
			Button_Register.Enabled = false;
			Button_GetDeal.Enabled = true;
			Button_GetDeal.Visible = true;
			// The title decides the mode that BlitzGrid_Click and RunBackup read later.
			this.Text = (Strings.InStr(HoldText, Constants.vbNewLine + "GameMode = AntiBlitz") != 0 ? AntiCardName : CardName) + VersionNumber;
			string value = BackupValue(HoldText, "Host");
			if (value != null) TB_HostName.Text = value;
			value = BackupValue(HoldText, "CardsPlayed");
			if (value != null) CardsPlayed = value;
			value = BackupValue(HoldText, "Points");
			if (value != null) Label_Points.Text = MakeNumber2(value);
			value = BackupValue(HoldText, "Round");
			if (value != null) Label_Round.Text = MakeNumber(value);
			for (int i = 1; i <= 16; i++)
			{
				value = BackupValue(HoldText, "GridCards" + i);
				if (value != null) GridCards[i] = int.Parse(MakeNumber(value));
			}
			// The deck is loaded before "Cards Left", which looks the next card up in it.
			for (int i = 1; i <= 52; i++)
			{
				value = BackupValue(HoldText, "Card" + i);
				if (value != null) Cards[i] = int.Parse(MakeNumber(value));
			}
			for (int i = 1; i <= 16; i++)
			{
				value = BackupValue(HoldText, "GridCardsBackup" + i);
				if (value == null) continue;
				GridCardsBackup[i] = int.Parse(MakeNumber(value));
				// Only filled cells get an image and a tooltip.
				if (GridCardsBackup[i] > 0)
				{
					CardsGrid[i].Image = SpinIcons[GridCardsBackup[i]].Image;
					ToolTip1.SetToolTip(CardsGrid[i], Returnitem(GridCardsBackup[i]));
				}
			}
			value = BackupValue(HoldText, "Cards Left");
			if (value != null)
			{
				int left = int.Parse(MakeNumber(value));
				Label_CardsLeft.Text = left.ToString();
				// With no cards left, the next-card picture and tooltip are cleared.
				PB_NextCard.Image = left > 0 ? SpinIcons[Cards[left]].Image : null;
				ToolTip1.SetToolTip(PB_NextCard, left > 0 ? Returnitem(Cards[left]) : "");
			}
			// This replaces the zero totals set above, now that the grid is loaded.
			SetTotals();
		}
	}
}
