using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Blitz21CardNWS.Tests
{
	/// <summary>
	/// A folder of the stand-in's files (chat.txt, windows.txt, buttons.txt) made the current
	/// directory, where the card is opened as a player starts it, and its message boxes answered.
	/// </summary>
	internal sealed class World : IDisposable
	{
		internal const string RegisterPrompt = "Dealer:  * Blitz-21: Please Register Your Card Now * \n";
		internal const string AntiPrompt = "Hostess:  * Anti-Blitz: Please Register Your Card Now * \n";
		internal readonly string Folder;
		internal Form1 Card;
		/// <summary>The texts of the message boxes answered so far.</summary>
		internal readonly List<string> Boxes = new List<string>();
		/// <summary>The button that answers them.</summary>
		internal string Answer = "OK";
		private readonly Timer ticker = new Timer { Interval = 50 };
		private readonly HashSet<Form> answered = new HashSet<Form>();

		/// <summary>Files as name, text pairs.</summary>
		internal World(params string[] files)
		{
			Folder = Path.Combine(Path.GetTempPath(), "blitz21nws-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(Folder);
			for (int i = 0; i < files.Length; i += 2)
			{
				Write(files[i], files[i + 1]);
			}
			Environment.CurrentDirectory = Folder;
			ticker.Tick += AnswerBoxes;
			ticker.Start();
		}

		internal Form1 Open()
		{
			Card = new Form1();
			Card.Show();
			Application.DoEvents();
			return Card;
		}

		/// <summary>Opens the card in a chat with the given register prompt and registers.</summary>
		internal Form1 Registered(string prompt = RegisterPrompt)
		{
			Write("chat.txt", prompt);
			Open().Button_Register.PerformClick();
			return Card;
		}

		/// <summary>
		/// A host's deal line: the host's name coded with the key character "D" (value 0), the
		/// flag "B" for a started round or "C" for one whose timer line must be in the chat, then
		/// a suit and a number character for each card (1 to 52), the first pair the first card
		/// to come. Cards after those given are twos of spades.
		/// </summary>
		internal static string Deal(string host, int round, int points, bool started, params int[] cards)
		{
			string coded = new string(host.Select(c => (char)(c + 8)).ToArray()) + "D" + (started ? "B" : "C");
			for (int i = 0; i < 52; i++)
			{
				int card = i < cards.Length ? cards[i] : 2;
				coded += (char)(74 + (card - 1) / 13) + "" + (char)(74 + (card - 1) % 13);
			}
			return "\nESP from " + host + ": Blitz21Deal" + round + "|" + points + "|" + coded + "\n";
		}

		/// <summary>Appends to the chat, as the host or another avatar would.</summary>
		internal void Say(string text)
		{
			File.AppendAllText(Path.Combine(Folder, "chat.txt"), text);
		}

		/// <summary>Clicks grid cells as the player does.</summary>
		internal void Play(params int[] cells)
		{
			MethodInfo onClick = typeof(Control).GetMethod("OnClick", BindingFlags.Instance | BindingFlags.NonPublic);
			foreach (int cell in cells)
			{
				onClick.Invoke(Card.Controls["CardGrid" + cell], new object[] { EventArgs.Empty });
			}
		}

		internal string Tip(Control control) => Card.ToolTip1.GetToolTip(control);

		/// <summary>The eight totals: four columns, then four rows.</summary>
		internal string Totals() => string.Join(" ", Enumerable.Range(1, 8).Select(n => Card.Controls["Label_Column" + n].Text));

		/// <summary>Cards left, points and round.</summary>
		internal string Counters() => Card.Label_CardsLeft.Text + "|" + Card.Label_Points.Text + "|" + Card.Label_Round.Text;

		internal void Write(string name, string text) => File.WriteAllText(Path.Combine(Folder, name), text);

		internal string Read(string name) => File.ReadAllText(Path.Combine(Folder, name));

		private void AnswerBoxes(object sender, EventArgs e)
		{
			const BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;
			foreach (Form box in Application.OpenForms.Cast<Form>().ToList())
			{
				if (box.GetType().Name != "MessageBoxForm" || !box.Visible || !answered.Add(box)) continue;
				Boxes.Add((string)box.GetType().GetField("msgbox_text", flags).GetValue(box));
				Button button = ((Button[])box.GetType().GetField("buttons", flags).GetValue(box))
					.FirstOrDefault(b => b != null && b.Text.Replace("&", "") == Answer);
				button?.PerformClick();
			}
		}

		public void Dispose()
		{
			ticker.Dispose();
			Card?.Dispose();
			// Mono's GDI+ is not thread-safe: the card's fonts and pictures are finalized here,
			// while no test draws, rather than on the finalizer thread during the next test.
			GC.Collect();
			GC.WaitForPendingFinalizers();
			Environment.CurrentDirectory = Path.GetTempPath();
			Directory.Delete(Folder, true);
		}
	}
}
