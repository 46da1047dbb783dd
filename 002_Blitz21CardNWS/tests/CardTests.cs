/*
 * Drives the player card through its menus and chat buttons inside a fresh World folder, checking
 * its caption, which buttons show, the grid labels and what it appends to chat.txt. Each test
 * opens its own card, so nothing carries between tests, and World.Answer is set before any click
 * whose box must be answered other than OK.
 */
using System.IO;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Xunit;

namespace Blitz21CardNWS.Tests
{
	public class CardTests
	{
		// The stand-in's own entry, to see whether the card left it connected.
		[DllImport("vzdapi.dll", CharSet = CharSet.Ansi)]
		private static extern bool DapiSpeak(string txt, int Timeout);

		[Fact]
		public void StartShowsTheCardWithRegister()
		{
			using (World world = new World("chat.txt", ""))
			{
				Form1 card = world.Open();
				// With chat.txt present but empty there is no prompt yet, and the card opens with
				// the Blitz 21 caption and only Register offered.
				Assert.Equal("Blitz 21 Player Card (NWS) v1.01", card.Text);
				Assert.True(card.Button_Register.Visible && card.Button_Register.Enabled);
				Assert.False(card.Button_GetDeal.Visible);
				Assert.True(DapiSpeak("connected", 0));
			}
		}

		[Fact]
		public void AlwaysOnTopToggles()
		{
			using (World world = new World("chat.txt", ""))
			{
				Form1 card = world.Open();
				card.MI_AlwaysOnTop.PerformClick();
				Assert.True(card.TopMost && card.MI_AlwaysOnTop.Checked);
				card.MI_AlwaysOnTop.PerformClick();
				Assert.False(card.TopMost || card.MI_AlwaysOnTop.Checked);
			}
		}

		[Fact]
		public void ChatButtonsSpeakOrEsp()
		{
			using (World world = new World("chat.txt", World.RegisterPrompt))
			{
				Form1 card = world.Open();
				// Before registering there is no host name, so only the thanks button raises a
				// box; WTG and Good Luck still append their lines.
				card.Button_TYforHosting.PerformClick();
				Assert.Equal(new[] { "Error, No Host Name" }, world.Boxes);
				card.Button_WTG.PerformClick();
				Assert.EndsWith("\nMe: WTG ´", world.Read("chat.txt"));
				card.Button_GoodLuck.PerformClick();
				Assert.EndsWith("\nMe: Good Luck Everyone ´", world.Read("chat.txt"));
				card.Button_Register.PerformClick();
				card.Button_TYforHosting.PerformClick();
				Assert.EndsWith("\nESP to Dealer: Thank you for hosting ·", world.Read("chat.txt"));
				// Once buttons.txt holds these two lines, the same thanks button says the thanks
				// in the open chat with the host's name instead of ESPing the host.
				world.Write("buttons.txt", "3\n10\n");
				card.Button_TYforHosting.PerformClick();
				Assert.EndsWith("\nMe: Thank you for hosting Dealer·", world.Read("chat.txt"));
			}
		}

		[Fact]
		public void ResetClearsTheCardAfterAsking()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered();
				world.Say(World.Deal("Dealer", 2, 5, true, 10));
				card.Button_GetDeal.PerformClick();
				world.Play(1);
				// No must leave the grid as played; the second reset, answered Yes, clears host,
				// totals, counters and pictures and enables Recover.
				world.Answer = "No";
				card.MI_ReSet.PerformClick();
				Assert.Equal("10", card.Label_Column1.Text);
				world.Answer = "Yes";
				card.MI_ReSet.PerformClick();
				Assert.Equal(new[] { "Are you sure ?", "Are you sure ?" }, world.Boxes);
				Assert.True(card.Button_Register.Visible && !card.Button_GetDeal.Visible);
				Assert.Equal("", card.TB_HostName.Text);
				Assert.Equal("0 0 0 0 0 0 0 0", world.Totals());
				Assert.Equal("0|0|0", world.Counters());
				Assert.Null(card.CardGrid1.Image);
				Assert.True(card.MI_Recover.Enabled);
			}
		}

		[Fact]
		public void RecoverRestoresTheBackedUpGameWithNegativePoints()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered(World.AntiPrompt);
				// Seven of hearts, king of clubs, ace of diamonds, then twos of spades.
				world.Say(World.Deal("Hostess", 4, -3, true, 46, 26, 27));
				card.Button_GetDeal.PerformClick();
				// The seven lands in cell 1 and the king in cell 6, second row second column,
				// giving the totals 7 and 10 checked after recovering.
				world.Play(1, 6);
				// The new card in the same folder has only what the first one saved there for
				// Recover to read back.
				card.Dispose();

				card = world.Open();
				card.MI_Recover.PerformClick();
				Assert.Equal("Hostess", card.TB_HostName.Text);
				Assert.Equal("Anti-Blitz Player Card (NWS) v1.01", card.Text);
				// Cards left 50, points -3 and round 4 all come back, so negative points survive
				// the backup.
				Assert.Equal("50|-3|4", world.Counters());
				Assert.Equal("7 of Hearts", world.Tip(card.CardGrid1));
				Assert.Equal("King of Clubs", world.Tip(card.CardGrid6));
				Assert.Equal("Ace of Dimonds", world.Tip(card.PB_NextCard));
				Assert.NotNull(card.PB_NextCard.Image);
				Assert.Equal("7 10 0 0 7 10 0 0", world.Totals());
				Assert.True(card.Button_GetDeal.Visible && !card.Button_Register.Visible);
			}
		}

		[Fact]
		public void ExitClosesTheCardAndStopsDapi()
		{
			using (World world = new World("chat.txt", ""))
			{
				Form1 card = world.Open();
				// DoEvents lets the close run before the form is checked.
				card.MI_Exit.PerformClick();
				Application.DoEvents();
				Assert.True(card.IsDisposed || !card.Visible);
				Assert.False(DapiSpeak("still connected?", 0));
				Assert.Equal("", world.Read("chat.txt"));
			}
		}
	}
}
