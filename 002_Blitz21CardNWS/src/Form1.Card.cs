using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace Blitz21CardNWS
{
	// Start, the chat buttons, Register and the menu: the VB card's Form1.Card.vb without its
	// Window Select.
	public partial class Form1
	{
		private void Form1_Load(object sender, EventArgs e)
		{
			this.Text = CardName + VersionNumber;
			// The start-up directory is captured before anything else can change it.
			recoverpath = Environment.CurrentDirectory;
			DapiStart("Blitz21Card");
			// The arrays must be filled before the loop below adds the grid boxes to the form and
			// hooks their clicks.
			SetControlArray();
			for (int i = 1; i <= 16; i++)
			{
				this.Controls.Add(CardsGrid[i]);
				CardsGrid[i].Click += BlitzGrid_Click;
			}
		}

		private void Form1_Closed(object sender, EventArgs e)
		{
			DapiStop();
		}

		public void SetControlArray()
		{
			new PictureBox[] {
				PictureBox00, PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6,
				PictureBox7, PictureBox8, PictureBox9, PictureBox10, PictureBox11, PictureBox12, PictureBox13,
				PictureBox14, PictureBox15, PictureBox16, PictureBox17, PictureBox18, PictureBox19, PictureBox20,
				PictureBox21, PictureBox22, PictureBox23, PictureBox24, PictureBox25, PictureBox26, PictureBox27,
				PictureBox28, PictureBox29, PictureBox30, PictureBox31, PictureBox32, PictureBox33, PictureBox34,
				PictureBox35, PictureBox36, PictureBox37, PictureBox38, PictureBox39, PictureBox40, PictureBox41,
				PictureBox42, PictureBox43, PictureBox44, PictureBox45, PictureBox46, PictureBox47, PictureBox48,
				PictureBox49, PictureBox50, PictureBox51, PictureBox52 }.CopyTo(SpinIcons, 0);
			// CardsGrid and CardTotals are used from index 1, and index 0 is left empty.
			new PictureBox[] {
				null, CardGrid1, CardGrid2, CardGrid3, CardGrid4, CardGrid5, CardGrid6, CardGrid7, CardGrid8,
				CardGrid9, CardGrid10, CardGrid11, CardGrid12, CardGrid13, CardGrid14, CardGrid15, CardGrid16 }.CopyTo(CardsGrid, 0);
			new Label[] {
				null, Label_Column1, Label_Column2, Label_Column3, Label_Column4, Label_Column5, Label_Column6,
				Label_Column7, Label_Column8 }.CopyTo(CardTotals, 0);
		}

		/// <summary>
		/// Keeps a chat button disabled for at least 300 ms from the send, spinning on the clock as
		/// the VB card does.
		/// </summary>
		private static void HoldFrom(DateTime start)
		{
			while (DateTime.Now.Subtract(start).TotalMilliseconds < 300)
			{
			}
		}

		private void Button_WTG_Click(object sender, EventArgs e)
		{
			Button_WTG.Enabled = false;
			DateTime WT1 = DateTime.Now;
			DapiSpeak("WTG ´", 5000);
			HoldFrom(WT1);
			Button_WTG.Enabled = true;
		}

		private void Button_GoodLuck_Click(object sender, EventArgs e)
		{
			Button_GoodLuck.Enabled = false;
			DateTime GL1 = DateTime.Now;
			DapiSpeak("Good Luck Everyone ´", 5000);
			HoldFrom(GL1);
			Button_GoodLuck.Enabled = true;
		}

		private void Button_TYforHosting_Click(object sender, EventArgs e)
		{
			Button_TYforHosting.Enabled = false;
			if (TB_HostName.Text != "")
			{
				DateTime TY1 = DateTime.Now;
				// Whether button 10 is active decides between saying the thanks in chat and
				// sending it by ESP to the host.
				if (DapiIsButtonActive(10))
				{
					DapiSpeak("Thank you for hosting " + TB_HostName.Text + "·", 5000);
				}
				else
				{
					DapiESP(TB_HostName.Text, "Thank you for hosting ·", 5000);
				}
				HoldFrom(TY1);
			}
			else
			{
				Interaction.MsgBox("Error, No Host Name");
			}
			Button_TYforHosting.Enabled = true;
		}

		private void Button_Register_Click(object sender, EventArgs e)
		{
			int PromptPos, BlitzPos, FoundPos, LineStart;
			bool AntiBlitz = false;
			string text;

			Button_Register.Enabled = false;
			if (!DapiIsVZThere())
			{
				Interaction.MsgBox("VZones is not running");
				Button_Register.Enabled = true;
				return;
			}
			string ChatBuffer = new string('\0', 32678);
			RTB_Temp.Text = DapiGetText(ChatBuffer, ChatBuffer.Length, 1500);
			// Five characters or fewer is treated as a read that timed out.
			if (RTB_Temp.TextLength > 5)
			{
				text = RTB_Temp.Text;
				TB_HostName.Text = "";
				PromptPos = 0;
				BlitzPos = 1;
				FoundPos = 1;
				LineStart = 1;
				// After this loop PromptPos holds the start of the last Blitz-21 prompt and LineStart
				// holds the one before it. PromptPos stays 0 if there is none.
				while (BlitzPos > 0)
				{
					BlitzPos = Strings.InStr(PromptPos + 1, text, ":  * Blitz-21: Please Register Your Card Now * ");
					if (BlitzPos > 0)
					{
						LineStart = PromptPos;
						PromptPos = BlitzPos;
					}
				}
				// The search starts after the last Blitz-21 prompt, so Anti-Blitz wins only when
				// its prompt is the more recent one.
				while (FoundPos > 0)
				{
					FoundPos = Strings.InStr(PromptPos + 1, text, ":  * Anti-Blitz: Please Register Your Card Now * ");
					if (FoundPos > 0)
					{
						AntiBlitz = true;
						LineStart = PromptPos;
						PromptPos = FoundPos;
					}
				}
				if (PromptPos > 0)
				{
					// The host name runs from the last line feed before the prompt up to the
					// first ": " after it.
					FoundPos = LineStart;
					while (FoundPos < PromptPos)
					{
						FoundPos = Strings.InStr(LineStart + 1, text, "\n");
						if (FoundPos == 0) break;
						if (FoundPos < PromptPos)
						{
							LineStart = FoundPos;
						}
					}
					FoundPos = Strings.InStr(LineStart + 1, text, ": ");
					TB_HostName.Text = Strings.Mid(text, LineStart + 1, FoundPos - LineStart - 1);
				}
				if (TB_HostName.Text == "")
				{
					Interaction.MsgBox("Error No Host Found");
					Button_Register.Enabled = true;
				}
				else
				{
					if (AntiBlitz)
					{
						DapiESP(TB_HostName.Text, "AntiBlitz:RegisterMe", 5000);
						this.Text = AntiCardName + VersionNumber;
					}
					else
					{
						DapiESP(TB_HostName.Text, "Blitz21:RegisterMe", 5000);
						this.Text = CardName + VersionNumber;
					}
					RunBackup();
					Button_Register.SendToBack();
					Button_Register.Visible = false;
					Button_GetDeal.Enabled = true;
					Button_GetDeal.Visible = true;
				}
			}
			else
			{
				Interaction.MsgBox("DapiTimeOut... Please try again");
				Button_Register.Enabled = true;
			}
		}

		/// <summary>
		/// The digits of code in their order ("a1b2" gives "12"), or "0" when it has none.
		/// </summary>
		private string MakeNumber(string code)
		{
			string answer = "";
			foreach (char c in code)
			{
				if (c >= '0' && c <= '9')
				{
					answer += c;
				}
			}
			return answer == "" ? "0" : answer;
		}

		/// <summary>
		/// As MakeNumber, but a dash before the first digit makes the number negative.
		/// </summary>
		private string MakeNumber2(string code)
		{
			string answer = "";
			bool neg = false;
			foreach (char c in code)
			{
				if (c >= '0' && c <= '9')
				{
					answer += c;
				}
				else if (c == '-' && answer.Length == 0)
				{
					neg = true;
				}
			}
			if (answer == "")
			{
				return "0";
			}
			return neg ? (-int.Parse(answer)).ToString() : answer;
		}

		/// <summary>
		/// The card's name: 0 is the Joker, 1 to 52 four suits of 13 in the order Spades, Clubs,
		/// Dimonds, Hearts; "" outside 0 to 52.
		/// </summary>
		private string Returnitem(int Spin)
		{
			if (Spin == 0)
			{
				return "Joker";
			}
			if (Spin < 0 || Spin > 52)
			{
				return "";
			}
			string[] suits = { "Spades", "Clubs", "Dimonds", "Hearts" };
			string[] faces = { "Ace", "2", "3", "4", "5", "6", "7", "8", "9", "10", "Jack", "Queen", "King" };
			return faces[(Spin - 1) % 13] + " of " + suits[(Spin - 1) / 13];
		}

		private void MI_AlwaysOnTop_Click(object sender, EventArgs e)
		{
			TopMost = !MI_AlwaysOnTop.Checked;
			MI_AlwaysOnTop.Checked = TopMost;
		}

		private void MI_ReSet_Click(object sender, EventArgs e)
		{
			if (Interaction.MsgBox("Are you sure ?", MsgBoxStyle.YesNo) == MsgBoxResult.Yes)
			{
				this.Text = CardName + VersionNumber;
				Button_GetDeal.SendToBack();
				Button_Register.Visible = true;
				Button_Register.Enabled = true;
				Button_GetDeal.Enabled = false;
				Button_GetDeal.Visible = false;
				TB_HostName.Clear();
				ClearCard();
				MI_Recover.Enabled = true;
			}
		}

		/// <summary>
		/// Clears the totals, the grid and its tooltips, the deck, Next Card and the counters, as
		/// Reset and Recover do.
		/// </summary>
		private void ClearCard()
		{
			for (int i = 1; i <= 8; i++)
			{
				CardTotals[i].Text = "0";
			}
			for (int i = 1; i <= 16; i++)
			{
				CardsGrid[i].Image = null;
				ToolTip1.SetToolTip(CardsGrid[i], "");
			}
			Array.Clear(GridCards, 0, GridCards.Length);
			Array.Clear(GridCardsBackup, 0, GridCardsBackup.Length);
			Array.Clear(Cards, 0, Cards.Length);
			PB_NextCard.Image = null;
			Label_CardsLeft.Text = "0";
			Label_Points.Text = "0";
			Label_Round.Text = "0";
			CardsPlayed = "";
		}

		private void MI_Exit_Click(object sender, EventArgs e)
		{
			this.Close();
		}
	}
}
