/*
 * Plays rounds through the card against a chat.txt written by World: register on a host's prompt,
 * take the coded deal with Get Deal, click grid cells, then read totals, counters, tooltips and
 * the ESP lines appended to the chat. Cells 1 to 16 run along rows of four, so cell 5 starts row 2
 * and cells 3, 7, 11 and 15 form column 3. Card numbers run spades, clubs, diamonds, hearts,
 * thirteen each, ace first, as the tooltips here show.
 */
using System.IO;
using Xunit;

namespace Blitz21CardNWS.Tests
{
	public class GameTests
	{
		[Fact]
		public void RegisterEspsTheHostAndSwapsToGetDeal()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered();
				Assert.Equal("Dealer", card.TB_HostName.Text);
				Assert.EndsWith("\nESP to Dealer: Blitz21:RegisterMe", world.Read("chat.txt"));
				Assert.Equal("Blitz 21 Player Card (NWS) v1.01", card.Text);
				// Registering already writes the Blitz21Card.hbu backup into the current folder.
				Assert.True(File.Exists(Path.Combine(world.Folder, "Blitz21Card.hbu")));
				Assert.True(!card.Button_Register.Visible && card.Button_GetDeal.Visible && card.Button_GetDeal.Enabled);
			}
		}

		[Fact]
		public void TheLaterPromptWins()
		{
			using (World world = new World())
			{
				// Whichever prompt comes last decides the host, the caption and the ESP prefix;
				// other avatars' lines around it are ignored.
				Form1 card = world.Registered("Zed: hello\n" + World.RegisterPrompt + "Zed: hi\n" + World.AntiPrompt);
				Assert.Equal("Hostess", card.TB_HostName.Text);
				Assert.Equal("Anti-Blitz Player Card (NWS) v1.01", card.Text);
				Assert.EndsWith("\nESP to Hostess: AntiBlitz:RegisterMe", world.Read("chat.txt"));
			}
			using (World world = new World())
			{
				Form1 card = world.Registered(World.AntiPrompt + World.RegisterPrompt + "Zed: hello\n");
				Assert.Equal("Dealer", card.TB_HostName.Text);
				Assert.Equal("Blitz 21 Player Card (NWS) v1.01", card.Text);
				Assert.EndsWith("\nESP to Dealer: Blitz21:RegisterMe", world.Read("chat.txt"));
			}
		}

		[Fact]
		public void RegisterErrorsKeepRegisterShowing()
		{
			using (World world = new World())
			{
				Form1 card = world.Open();
				// Three failures in turn (no chat.txt, a chat with no line ending, lines without a
				// prompt) each raise their own box and leave Register up.
				card.Button_Register.PerformClick();
				world.Write("chat.txt", "Hi!");
				card.Button_Register.PerformClick();
				world.Write("chat.txt", "Zed: hello, no game tonight\n");
				card.Button_Register.PerformClick();
				Assert.Equal(new[] { "VZones is not running", "DapiTimeOut... Please try again", "Error No Host Found" }, world.Boxes);
				Assert.True(card.Button_Register.Visible && card.Button_Register.Enabled && !card.Button_GetDeal.Visible);
			}
		}

		[Fact]
		public void GetDealDealsTheHostsLatestDealFirstPairFirst()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered();
				// Only the host's latest deal counts: round 3's, written after round 1's, sets 52
				// cards left, 7 points and round 3.
				world.Say(World.Deal("Dealer", 1, 0, true, 5));
				// Queen of hearts first.
				world.Say(World.Deal("Dealer", 3, 7, true, 51, 1));
				card.Button_GetDeal.PerformClick();
				Assert.Empty(world.Boxes);
				Assert.Equal("52|7|3", world.Counters());
				Assert.Equal("Queen of Hearts", world.Tip(card.PB_NextCard));
				Assert.NotNull(card.PB_NextCard.Image);
				world.Play(1);
				Assert.Equal("Ace of Spades", world.Tip(card.PB_NextCard));
			}
		}

		[Fact]
		public void AnUnstartedRoundWaitsForTheTimerLine()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered();
				// Flag C needs the host's timer line for that round in the chat; until it appears
				// Get Deal refuses and cards left stays 0.
				world.Say(World.Deal("Dealer", 2, 0, false, 13));
				card.Button_GetDeal.PerformClick();
				Assert.Equal(new[] { "Error, Round not started yet" }, world.Boxes);
				Assert.Equal("0", card.Label_CardsLeft.Text);
				world.Say("Dealer: ** Timer Started for Round 2 - Get Your Cards Now **\n");
				card.Button_GetDeal.PerformClick();
				Assert.Equal("52|0|2", world.Counters());
				Assert.Equal("King of Spades", world.Tip(card.PB_NextCard));
			}
		}

		[Fact]
		public void BadDealsAreRefused()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered();
				// The inserted X breaks the deal's layout; the second deal is well formed but its
				// name is coded for Dealor while Dealer sends it.
				world.Say(World.Deal("Dealer", 1, 0, true).Replace("DB", "DBX"));
				card.Button_GetDeal.PerformClick();
				// Coded for another host, sent under Dealer's name.
				world.Say(World.Deal("Dealor", 1, 0, true).Replace("Dealor:", "Dealer:"));
				card.Button_GetDeal.PerformClick();
				Assert.Equal(new[] { "Error, Invalid Deal Received", "Error, Invalid Avie Sent ESPs" }, world.Boxes);
				Assert.Equal("0", card.Label_CardsLeft.Text);
			}
		}

		[Fact]
		public void TakingTheSameRoundAgainAsksFirst()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered();
				world.Say(World.Deal("Dealer", 1, 0, true, 5));
				card.Button_GetDeal.PerformClick();
				world.Play(1);
				// Taking the same round again asks: No keeps the played grid at 51 cards, Yes
				// restarts the deal at 52 with an empty grid.
				world.Answer = "No";
				card.Button_GetDeal.PerformClick();
				Assert.Equal("51", card.Label_CardsLeft.Text);
				world.Answer = "Yes";
				card.Button_GetDeal.PerformClick();
				Assert.Equal("52", card.Label_CardsLeft.Text);
				Assert.Null(card.CardGrid1.Image);
				Assert.Equal(2, world.Boxes.Count);
				Assert.StartsWith("You have already taken this deal", world.Boxes[1]);
			}
		}

		[Fact]
		public void PlayingACardLaysItAndScoresA21()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered();
				// Ten of spades, then ace of clubs.
				world.Say(World.Deal("Dealer", 1, 0, true, 10, 14));
				card.Button_GetDeal.PerformClick();
				// Clicking the filled cell 1 again is ignored, so cards left stays 51.
				world.Play(1);
				Assert.Equal("10 of Spades", world.Tip(card.CardGrid1));
				Assert.Equal("10 0 0 0 10 0 0 0", world.Totals());
				Assert.Equal("51", card.Label_CardsLeft.Text);
				Assert.DoesNotContain("Blitz21:Round", world.Read("chat.txt"));
				world.Play(1);
				Assert.Equal("51", card.Label_CardsLeft.Text);
				// The ace in cell 5 makes column 1 ten plus eleven, 21, which scores a point,
				// clears the grid and ESPs the round with the cells played, 1 then 5.
				world.Play(5);
				Assert.Equal("0 0 0 0 0 0 0 0", world.Totals());
				Assert.Null(card.CardGrid1.Image);
				Assert.Equal("50|1|1", world.Counters());
				Assert.EndsWith("\nESP to Dealer: Blitz21:Round1:15", world.Read("chat.txt"));
			}
		}

		[Fact]
		public void AnAceCountsElevenWhileTheLineStaysUnder22AndFacesCountTen()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered();
				// Ace, five and queen of spades along the top row.
				world.Say(World.Deal("Dealer", 1, 0, true, 1, 5, 12));
				card.Button_GetDeal.PerformClick();
				// The queen would make the top row 26, so the row counts the ace as 1 (1+5+10=16)
				// while its column keeps 11.
				world.Play(1, 2);
				Assert.Equal("11 5 0 0 16 0 0 0", world.Totals());
				world.Play(3);
				Assert.Equal("11 5 10 0 16 0 0 0", world.Totals());
			}
		}

		[Fact]
		public void BustsLoseOnlyWhenNoLineMade21()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered();
				// 10, 6, K, Q, then a 5 that makes the top row 21 and the third column 25, then a
				// 9 that busts the third column alone.
				world.Say(World.Deal("Dealer", 1, 0, true, 10, 6, 13, 12, 5, 9));
				card.Button_GetDeal.PerformClick();
				// Row 1 reaches 10+6+5=21 as column 3 reaches 25; the 21 scores and clears the
				// row, so that bust costs nothing and column 3 keeps K and Q for 20.
				world.Play(1, 2, 7, 11, 3);
				Assert.Equal("1", card.Label_Points.Text);
				Assert.Equal("0 0 20 0 0 10 10 0", world.Totals());
				// The nine busts column 3 at 29 with no 21, losing the point and clearing the
				// grid; the ESP lists cells 1, 2, 7, 11, 3, 15, writing 11 and 15 as B and F.
				world.Play(15);
				Assert.Equal("0", card.Label_Points.Text);
				Assert.Equal("0 0 0 0 0 0 0 0", world.Totals());
				Assert.EndsWith("\nESP to Dealer: Blitz21:Round1:127B3F", world.Read("chat.txt"));
			}
		}

		[Fact]
		public void TheAntiBlitzCardScoresTheOtherWayRound()
		{
			using (World world = new World())
			{
				Form1 card = world.Registered(World.AntiPrompt);
				world.Say(World.Deal("Hostess", 1, 0, true, 10, 14, 13, 13, 13));
				card.Button_GetDeal.PerformClick();
				// Ten and ace in column 1 make 21, costing the Anti-Blitz card a point; three
				// kings down column 2 bust at 30 and win it back.
				world.Play(1, 5);
				Assert.Equal("-1", card.Label_Points.Text);
				world.Play(2, 6, 10);
				Assert.Equal("0", card.Label_Points.Text);
			}
		}
	}
}
