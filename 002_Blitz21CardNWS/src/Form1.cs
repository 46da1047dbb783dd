/*
 * Defines the main window of a card-game player card: it holds the Windows Forms controls, the
 * game-state arrays and native imports from vzdapi.dll and user32. Main runs the form on an STA
 * thread. The constructor wires the Load and Closed handlers, sets the name and version strings
 * and allocates the state arrays, then calls InitializeComponent. Controls are reached through
 * properties; for buttons and menu items, each setter moves the Click handler from the old control
 * to the new one, so handlers follow whatever control the designer code assigns. Game state lives
 * in instance fields that every method of the form shares.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Blitz21CardNWS
{
	// Blitz 21 Player Card (NWS) v1.01

	public partial class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Each control sits in a private field whose attribute names the property that wraps it.
		/// Other code goes through that property, and for buttons and menu items assigning the
		/// property is what attaches their Click handler.
		/// </summary>
		[AccessedThroughProperty("CardGrid10")] private System.Windows.Forms.PictureBox _CardGrid10;
		/// <summary>
		/// Label_Column1 through Label_Column8 are eight labels, while the CardTotals array created
		/// in the constructor has nine slots.
		/// </summary>
		[AccessedThroughProperty("Label_Column6")] private System.Windows.Forms.Label _Label_Column6;
		[AccessedThroughProperty("Label_Column7")] private System.Windows.Forms.Label _Label_Column7;
		[AccessedThroughProperty("Label_Column8")] private System.Windows.Forms.Label _Label_Column8;
		[AccessedThroughProperty("PictureBox51")] private System.Windows.Forms.PictureBox _PictureBox51;
		[AccessedThroughProperty("Label_CardsLeft")] private System.Windows.Forms.Label _Label_CardsLeft;
		[AccessedThroughProperty("Label_Points")] private System.Windows.Forms.Label _Label_Points;
		[AccessedThroughProperty("Label_Round")] private System.Windows.Forms.Label _Label_Round;
		/// <summary>
		/// CardGrid1 through CardGrid16 are sixteen picture boxes; the CardsGrid, GridCards and
		/// GridCardsBackup arrays each have seventeen slots.
		/// </summary>
		[AccessedThroughProperty("CardGrid1")] private System.Windows.Forms.PictureBox _CardGrid1;
		[AccessedThroughProperty("PictureBox52")] private System.Windows.Forms.PictureBox _PictureBox52;
		[AccessedThroughProperty("CardGrid2")] private System.Windows.Forms.PictureBox _CardGrid2;
		[AccessedThroughProperty("CardGrid3")] private System.Windows.Forms.PictureBox _CardGrid3;
		[AccessedThroughProperty("CardGrid4")] private System.Windows.Forms.PictureBox _CardGrid4;
		[AccessedThroughProperty("CardGrid5")] private System.Windows.Forms.PictureBox _CardGrid5;
		[AccessedThroughProperty("CardGrid6")] private System.Windows.Forms.PictureBox _CardGrid6;
		[AccessedThroughProperty("Button_GoodLuck")] private System.Windows.Forms.Button _Button_GoodLuck;
		[AccessedThroughProperty("Button_WTG")] private System.Windows.Forms.Button _Button_WTG;
		[AccessedThroughProperty("PictureBox50")] private System.Windows.Forms.PictureBox _PictureBox50;
		[AccessedThroughProperty("Button_Register")] private System.Windows.Forms.Button _Button_Register;
		[AccessedThroughProperty("CardGrid7")] private System.Windows.Forms.PictureBox _CardGrid7;
		[AccessedThroughProperty("TB_HostName")] private System.Windows.Forms.TextBox _TB_HostName;
		[AccessedThroughProperty("ToolTip1")] private System.Windows.Forms.ToolTip _ToolTip1;
		[AccessedThroughProperty("RTB_Temp")] private System.Windows.Forms.RichTextBox _RTB_Temp;
		[AccessedThroughProperty("Label9")] private System.Windows.Forms.Label _Label9;
		[AccessedThroughProperty("PB_Blank")] private System.Windows.Forms.PictureBox _PB_Blank;
		[AccessedThroughProperty("MenuItem2")] private System.Windows.Forms.MenuItem _MenuItem2;
		[AccessedThroughProperty("MainMenu1")] private System.Windows.Forms.MainMenu _MainMenu1;
		[AccessedThroughProperty("Label_Column5")] private System.Windows.Forms.Label _Label_Column5;
		[AccessedThroughProperty("MenuItem1")] private System.Windows.Forms.MenuItem _MenuItem1;
		[AccessedThroughProperty("MenuItem4")] private System.Windows.Forms.MenuItem _MenuItem4;
		[AccessedThroughProperty("PictureBox49")] private System.Windows.Forms.PictureBox _PictureBox49;
		[AccessedThroughProperty("MenuItem5")] private System.Windows.Forms.MenuItem _MenuItem5;
		[AccessedThroughProperty("MI_AlwaysOnTop")] private System.Windows.Forms.MenuItem _MI_AlwaysOnTop;
		[AccessedThroughProperty("CardGrid8")] private System.Windows.Forms.PictureBox _CardGrid8;
		[AccessedThroughProperty("MI_ReSet")] private System.Windows.Forms.MenuItem _MI_ReSet;
		[AccessedThroughProperty("MI_Recover")] private System.Windows.Forms.MenuItem _MI_Recover;
		[AccessedThroughProperty("MI_Exit")] private System.Windows.Forms.MenuItem _MI_Exit;
		[AccessedThroughProperty("Button_GetDeal")] private System.Windows.Forms.Button _Button_GetDeal;
		[AccessedThroughProperty("CardGrid16")] private System.Windows.Forms.PictureBox _CardGrid16;
		[AccessedThroughProperty("PictureBox1")] private System.Windows.Forms.PictureBox _PictureBox1;
		/// <summary>
		/// PictureBox00 together with PictureBox1 through PictureBox52 makes 53 picture boxes, the
		/// same count as the slots in SpinIcons and Cards.
		/// </summary>
		[AccessedThroughProperty("PictureBox00")] private System.Windows.Forms.PictureBox _PictureBox00;
		[AccessedThroughProperty("PictureBox13")] private System.Windows.Forms.PictureBox _PictureBox13;
		[AccessedThroughProperty("PictureBox3")] private System.Windows.Forms.PictureBox _PictureBox3;
		[AccessedThroughProperty("PictureBox48")] private System.Windows.Forms.PictureBox _PictureBox48;
		[AccessedThroughProperty("PictureBox4")] private System.Windows.Forms.PictureBox _PictureBox4;
		[AccessedThroughProperty("PictureBox5")] private System.Windows.Forms.PictureBox _PictureBox5;
		[AccessedThroughProperty("PictureBox6")] private System.Windows.Forms.PictureBox _PictureBox6;
		[AccessedThroughProperty("PictureBox7")] private System.Windows.Forms.PictureBox _PictureBox7;
		[AccessedThroughProperty("CardGrid9")] private System.Windows.Forms.PictureBox _CardGrid9;
		[AccessedThroughProperty("PictureBox8")] private System.Windows.Forms.PictureBox _PictureBox8;
		[AccessedThroughProperty("PictureBox9")] private System.Windows.Forms.PictureBox _PictureBox9;
		[AccessedThroughProperty("PB_NextCard")] private System.Windows.Forms.PictureBox _PB_NextCard;
		[AccessedThroughProperty("PictureBox10")] private System.Windows.Forms.PictureBox _PictureBox10;
		[AccessedThroughProperty("PictureBox11")] private System.Windows.Forms.PictureBox _PictureBox11;
		[AccessedThroughProperty("PictureBox12")] private System.Windows.Forms.PictureBox _PictureBox12;
		[AccessedThroughProperty("PictureBox2")] private System.Windows.Forms.PictureBox _PictureBox2;
		[AccessedThroughProperty("PictureBox47")] private System.Windows.Forms.PictureBox _PictureBox47;
		[AccessedThroughProperty("PictureBox14")] private System.Windows.Forms.PictureBox _PictureBox14;
		[AccessedThroughProperty("PictureBox15")] private System.Windows.Forms.PictureBox _PictureBox15;
		[AccessedThroughProperty("Label1")] private System.Windows.Forms.Label _Label1;
		[AccessedThroughProperty("PictureBox16")] private System.Windows.Forms.PictureBox _PictureBox16;
		[AccessedThroughProperty("PictureBox17")] private System.Windows.Forms.PictureBox _PictureBox17;
		[AccessedThroughProperty("Label_Column4")] private System.Windows.Forms.Label _Label_Column4;
		[AccessedThroughProperty("PictureBox18")] private System.Windows.Forms.PictureBox _PictureBox18;
		[AccessedThroughProperty("CardGrid15")] private System.Windows.Forms.PictureBox _CardGrid15;
		[AccessedThroughProperty("PictureBox19")] private System.Windows.Forms.PictureBox _PictureBox19;
		[AccessedThroughProperty("PictureBox20")] private System.Windows.Forms.PictureBox _PictureBox20;
		[AccessedThroughProperty("PictureBox21")] private System.Windows.Forms.PictureBox _PictureBox21;
		[AccessedThroughProperty("Label_Column1")] private System.Windows.Forms.Label _Label_Column1;
		[AccessedThroughProperty("PictureBox46")] private System.Windows.Forms.PictureBox _PictureBox46;
		[AccessedThroughProperty("PictureBox22")] private System.Windows.Forms.PictureBox _PictureBox22;
		[AccessedThroughProperty("PictureBox23")] private System.Windows.Forms.PictureBox _PictureBox23;
		[AccessedThroughProperty("PictureBox24")] private System.Windows.Forms.PictureBox _PictureBox24;
		[AccessedThroughProperty("Label_Column3")] private System.Windows.Forms.Label _Label_Column3;
		[AccessedThroughProperty("Label2")] private System.Windows.Forms.Label _Label2;
		[AccessedThroughProperty("CardGrid14")] private System.Windows.Forms.PictureBox _CardGrid14;
		[AccessedThroughProperty("PictureBox25")] private System.Windows.Forms.PictureBox _PictureBox25;
		[AccessedThroughProperty("CardGrid13")] private System.Windows.Forms.PictureBox _CardGrid13;
		[AccessedThroughProperty("PictureBox45")] private System.Windows.Forms.PictureBox _PictureBox45;
		[AccessedThroughProperty("PictureBox44")] private System.Windows.Forms.PictureBox _PictureBox44;
		[AccessedThroughProperty("CardGrid12")] private System.Windows.Forms.PictureBox _CardGrid12;
		[AccessedThroughProperty("PictureBox43")] private System.Windows.Forms.PictureBox _PictureBox43;
		[AccessedThroughProperty("PictureBox42")] private System.Windows.Forms.PictureBox _PictureBox42;
		[AccessedThroughProperty("PictureBox41")] private System.Windows.Forms.PictureBox _PictureBox41;
		[AccessedThroughProperty("PictureBox40")] private System.Windows.Forms.PictureBox _PictureBox40;
		[AccessedThroughProperty("PictureBox39")] private System.Windows.Forms.PictureBox _PictureBox39;
		[AccessedThroughProperty("PictureBox38")] private System.Windows.Forms.PictureBox _PictureBox38;
		[AccessedThroughProperty("PictureBox37")] private System.Windows.Forms.PictureBox _PictureBox37;
		[AccessedThroughProperty("PictureBox36")] private System.Windows.Forms.PictureBox _PictureBox36;
		[AccessedThroughProperty("PictureBox35")] private System.Windows.Forms.PictureBox _PictureBox35;
		[AccessedThroughProperty("CardGrid11")] private System.Windows.Forms.PictureBox _CardGrid11;
		[AccessedThroughProperty("PictureBox26")] private System.Windows.Forms.PictureBox _PictureBox26;
		[AccessedThroughProperty("PictureBox34")] private System.Windows.Forms.PictureBox _PictureBox34;
		[AccessedThroughProperty("Button_TYforHosting")] private System.Windows.Forms.Button _Button_TYforHosting;
		[AccessedThroughProperty("PictureBox27")] private System.Windows.Forms.PictureBox _PictureBox27;
		[AccessedThroughProperty("Label_Column2")] private System.Windows.Forms.Label _Label_Column2;
		[AccessedThroughProperty("PictureBox33")] private System.Windows.Forms.PictureBox _PictureBox33;
		[AccessedThroughProperty("PictureBox28")] private System.Windows.Forms.PictureBox _PictureBox28;
		[AccessedThroughProperty("PictureBox32")] private System.Windows.Forms.PictureBox _PictureBox32;
		[AccessedThroughProperty("Label3")] private System.Windows.Forms.Label _Label3;
		[AccessedThroughProperty("PictureBox31")] private System.Windows.Forms.PictureBox _PictureBox31;
		[AccessedThroughProperty("PictureBox29")] private System.Windows.Forms.PictureBox _PictureBox29;
		[AccessedThroughProperty("PictureBox30")] private System.Windows.Forms.PictureBox _PictureBox30;

		/// <summary>
		/// Designer container that Dispose releases. It can be null when the designer added no
		/// components, which is why Dispose checks it first.
		/// </summary>
		private System.ComponentModel.IContainer components;

		// Note: These Global Variables are accessed thoughout the form

		private const int WM_GETTEXT = 0xD;
		/// <summary>
		/// Together with WM_GETTEXT above, this is a Win32 message id. WM_GETTEXTLENGTH asks a
		/// window for its text length, and WM_GETTEXT copies the text into a caller buffer of at
		/// most wParam characters including the terminator. The length is therefore read first so
		/// the buffer can be sized.
		/// </summary>
		private const int WM_GETTEXTLENGTH = 0xE;

		/// <summary>
		/// Set in the constructor. VersionNumber starts with a space, so CardName + VersionNumber
		/// yields "Blitz 21 Player Card (NWS) v1.01" with no extra separator.
		/// </summary>
		string CardName;
		string AntiCardName;
		string VersionNumber;

		/// <summary>
		/// Both arrays are created in the constructor with 53 and 17 slots, and every element stays
		/// null until code stores a control in it.
		/// </summary>
		System.Windows.Forms.PictureBox[] SpinIcons;
		System.Windows.Forms.PictureBox[] CardsGrid;

		/// <summary>
		/// Cards starts as 53 zeros. CardsPlayed starts as an empty string rather than null, so
		/// text can be appended to it or searched without a null check.
		/// </summary>
		int[] Cards;
		string CardsPlayed;
		/// <summary>
		/// GridCardsBackup is the same size as GridCards (17), so one can be copied into the other
		/// element by element without index checks.
		/// </summary>
		int[] GridCards;
		int[] GridCardsBackup;
		/// <summary>
		/// Nine label slots, all null until code fills them.
		/// </summary>
		System.Windows.Forms.Label[] CardTotals;

		/// <summary>
		/// Starts false in the constructor.
		/// </summary>
		bool GridClicked;

		/// <summary>
		/// Static, so one value is shared by every Form1 instance and can be read without one. It
		/// is typed object, so readers must convert it.
		/// </summary>
		public static object recoverpath;

		/// <summary>
		/// The vzdapi.dll functions marshal strings as ANSI. SetLastError lets
		/// Marshal.GetLastWin32Error report the native error code after a call. If the DLL cannot
		/// be loaded, the first call throws DllNotFoundException rather than returning false.
		/// </summary>
		[DllImport("vzdapi.dll", EntryPoint = "DapiStart", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern bool DapiStart(string AppName);

		/// <summary>
		/// Returns an int, unlike DapiStart, which returns a bool.
		/// </summary>
		[DllImport("vzdapi.dll", EntryPoint = "DapiStop", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern int DapiStop();

		[DllImport("vzdapi.dll", EntryPoint = "DapiIsVZThere", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern bool DapiIsVZThere();

		/// <summary>
		/// The caller pre-sizes Buffer to `length` characters; the chat's text comes back as the
		/// return value, since a plain string is not copied back.
		/// </summary>
		[DllImport("vzdapi.dll", EntryPoint = "DapiGetText", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern string DapiGetText(string Buffer, int length, int Timeout);

		/// <summary>
		/// DapiSpeak, DapiThink and DapiESP each take text plus a Timeout passed straight to the
		/// native side. DapiESP also takes an Avatar string ahead of the text.
		/// </summary>
		[DllImport("vzdapi.dll", EntryPoint = "DapiSpeak", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern bool DapiSpeak(string txt, int Timeout);

		[DllImport("vzdapi.dll", EntryPoint = "DapiThink", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern bool DapiThink(string txt, int Timeout);

		[DllImport("vzdapi.dll", EntryPoint = "DapiESP", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern bool DapiESP(string Avatar, string txt, int Timeout);

		/// <summary>
		/// ButtonNumber is marshalled as a 16-bit short, so callers must pass values in the short
		/// range (-32768 to 32767).
		/// </summary>
		[DllImport("vzdapi.dll", EntryPoint = "DapiPressButton", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern bool DapiPressButton(short ButtonNumber);

		[DllImport("vzdapi.dll", EntryPoint = "DapiIsButtonActive", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern bool DapiIsButtonActive(short ButtonNumber);

		/// <summary>
		/// VBByRefStr passes each string by reference as a writable ANSI buffer and copies changes
		/// back into the managed string. FindWindow returns the matching window's handle as an int,
		/// or zero when no window matches.
		/// </summary>
		[DllImport("user32", EntryPoint = "FindWindowA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		public static extern int FindWindow([MarshalAs(UnmanagedType.VBByRefStr)] ref string lpClassName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpWindowName);

		/// <summary>
		/// Takes a handle such as the one FindWindow returns and sets that window's caption. The
		/// Win32 call returns nonzero on success.
		/// </summary>
		[DllImport("user32", EntryPoint = "SetWindowTextA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		public static extern int SetWindowText(int hwnd, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpString);

		/// <summary>
		/// Two imports of the same SendMessageA entry point. This one passes lParam as a plain
		/// number, for example WM_GETTEXTLENGTH with wParam and lParam of 0, where the length comes
		/// back as the result.
		/// </summary>
		[DllImport("user32", EntryPoint = "SendMessageA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		public static extern int SendMessageByNum(int hwnd, int wMsg, int wParam, int lParam);

		/// <summary>
		/// Here lParam is a by-reference string buffer, which is how WM_GETTEXT returns text.
		/// Pre-fill the string with length + 1 characters and pass that count as wParam; the copied
		/// text then comes back in the same variable.
		/// </summary>
		[DllImport("user32", EntryPoint = "SendMessageA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		public static extern int SendMessageByString(int hwnd, int wMsg, int wParam, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lParam);

		/// <summary>
		/// WinForms needs a single-threaded apartment for COM-backed features such as the clipboard
		/// and drag-and-drop. Application.Run shows the form and pumps messages until it closes.
		/// </summary>
		[STAThread]
		public static void Main()
		{
			System.Windows.Forms.Application.Run(new Form1());
		}

		#region Windows Form Designer generated code

		/// <summary>
		/// Order matters here. The fields are set and the arrays allocated before
		/// InitializeComponent, so they already exist when the designer code assigns control
		/// properties and when Load later fires.
		/// </summary>
		public Form1()
		{
			// Load and Closed are wired directly in the constructor, while control Click handlers
			// are wired by the property setters when InitializeComponent assigns each control.
			this.Load += new System.EventHandler(this.Form1_Load);
			this.Closed += new System.EventHandler(this.Form1_Closed);

			CardName = "Blitz 21 Player Card (NWS)";
			AntiCardName = "Anti-Blitz Player Card (NWS)";
			VersionNumber = " v1.01";

			// Array sizes: 53 icons and 17 grid boxes, matching the 53 PictureBox controls and
			// leaving one slot beyond the sixteen CardGrid controls.
			SpinIcons = new System.Windows.Forms.PictureBox[53];
			CardsGrid = new System.Windows.Forms.PictureBox[17];

			// New int arrays start with every element at 0, so Cards, GridCards and
			// GridCardsBackup all begin zeroed.
			Cards = new int[53];
			CardsPlayed = "";

			GridCards = new int[17];
			GridCardsBackup = new int[17];
			// Nine label slots against the eight Label_Column controls.
			CardTotals = new System.Windows.Forms.Label[9];
			GridClicked = false;

			//This call is required by the Windows Form Designer.
			InitializeComponent();
		}

		//Form overrides dispose to clean up the component list.
		protected override void Dispose(bool disposing)
		{
			// Managed components are released only when disposing is true, which is the Dispose()
			// path and not the finalizer. The base class always runs afterwards to release the
			// window itself.
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Plain wrapper with no handler to move. The Synchronized setter locks on the form
		/// instance while it stores the new control.
		/// </summary>
		internal virtual System.Windows.Forms.RichTextBox RTB_Temp
		{
			get
			{
				return _RTB_Temp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RTB_Temp = value;
			}
		}
		internal virtual System.Windows.Forms.TextBox TB_HostName
		{
			get
			{
				return _TB_HostName;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_HostName = value;
			}
		}
		/// <summary>
		/// The setter unhooks Button_WTG_Click from the old button before replacing it, then hooks
		/// it to the new one, skipping null on either side. Assigning the same button twice
		/// therefore still leaves exactly one subscription, and no discarded button keeps calling
		/// the handler.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button_WTG
		{
			get
			{
				return _Button_WTG;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button_WTG != null)
				{
					_Button_WTG.Click -= Button_WTG_Click;
				}
				_Button_WTG = value;
				if (_Button_WTG != null)
				{
					_Button_WTG.Click += Button_WTG_Click;
				}
			}
		}
		/// <summary>
		/// Same handler swap as Button_WTG, here for Button_GoodLuck_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button_GoodLuck
		{
			get
			{
				return _Button_GoodLuck;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button_GoodLuck != null)
				{
					_Button_GoodLuck.Click -= Button_GoodLuck_Click;
				}
				_Button_GoodLuck = value;
				if (_Button_GoodLuck != null)
				{
					_Button_GoodLuck.Click += Button_GoodLuck_Click;
				}
			}
		}
		/// <summary>
		/// Same handler swap, for Button_TYforHosting_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button_TYforHosting
		{
			get
			{
				return _Button_TYforHosting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button_TYforHosting != null)
				{
					_Button_TYforHosting.Click -= Button_TYforHosting_Click;
				}
				_Button_TYforHosting = value;
				if (_Button_TYforHosting != null)
				{
					_Button_TYforHosting.Click += Button_TYforHosting_Click;
				}
			}
		}
		/// <summary>
		/// Same handler swap, for Button_Register_Click. Setting the property to null simply
		/// detaches the handler.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button_Register
		{
			get
			{
				return _Button_Register;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button_Register != null)
				{
					_Button_Register.Click -= Button_Register_Click;
				}
				_Button_Register = value;
				if (_Button_Register != null)
				{
					_Button_Register.Click += Button_Register_Click;
				}
			}
		}
		/// <summary>
		/// Stored without any handler wiring.
		/// </summary>
		internal virtual System.Windows.Forms.ToolTip ToolTip1
		{
			get
			{
				return _ToolTip1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ToolTip1 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PB_Blank
		{
			get
			{
				return _PB_Blank;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PB_Blank = value;
			}
		}
		internal virtual System.Windows.Forms.MainMenu MainMenu1
		{
			get
			{
				return _MainMenu1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_MainMenu1 = value;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem1
		{
			get
			{
				return _MenuItem1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_MenuItem1 = value;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem4
		{
			get
			{
				return _MenuItem4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_MenuItem4 = value;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem5
		{
			get
			{
				return _MenuItem5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_MenuItem5 = value;
			}
		}
		/// <summary>
		/// Menu items use the same swap as buttons, moving MI_AlwaysOnTop_Click to whichever
		/// MenuItem is assigned.
		/// </summary>
		internal virtual System.Windows.Forms.MenuItem MI_AlwaysOnTop
		{
			get
			{
				return _MI_AlwaysOnTop;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_MI_AlwaysOnTop != null)
				{
					_MI_AlwaysOnTop.Click -= MI_AlwaysOnTop_Click;
				}
				_MI_AlwaysOnTop = value;
				if (_MI_AlwaysOnTop != null)
				{
					_MI_AlwaysOnTop.Click += MI_AlwaysOnTop_Click;
				}
			}
		}
		/// <summary>
		/// Same swap for MI_ReSet_Click.
		/// </summary>
		internal virtual System.Windows.Forms.MenuItem MI_ReSet
		{
			get
			{
				return _MI_ReSet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_MI_ReSet != null)
				{
					_MI_ReSet.Click -= MI_ReSet_Click;
				}
				_MI_ReSet = value;
				if (_MI_ReSet != null)
				{
					_MI_ReSet.Click += MI_ReSet_Click;
				}
			}
		}
		/// <summary>
		/// Same swap for MI_Exit_Click.
		/// </summary>
		internal virtual System.Windows.Forms.MenuItem MI_Exit
		{
			get
			{
				return _MI_Exit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_MI_Exit != null)
				{
					_MI_Exit.Click -= MI_Exit_Click;
				}
				_MI_Exit = value;
				if (_MI_Exit != null)
				{
					_MI_Exit.Click += MI_Exit_Click;
				}
			}
		}
		/// <summary>
		/// PictureBox1, PictureBox00 and PictureBox13 have plain wrappers; their setters only store
		/// the control, so replacing one attaches no events.
		/// </summary>
		internal virtual System.Windows.Forms.PictureBox PictureBox1
		{
			get
			{
				return _PictureBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox1 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox00
		{
			get
			{
				return _PictureBox00;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox00 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox13
		{
			get
			{
				return _PictureBox13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox13 = value;
			}
		}
#endregion
	}
}
