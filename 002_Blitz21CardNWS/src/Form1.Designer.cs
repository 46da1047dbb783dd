using System.Runtime.CompilerServices;

namespace Blitz21CardNWS
{
	// The rest of the designer's part of Form1: the properties of the controls that Form1.cs
	// leaves without one, and InitializeComponent, laid out as the VB card's designer less its
	// Window Select panel.
	public partial class Form1
	{
		internal virtual System.Windows.Forms.PictureBox CardGrid10
		{
			get
			{
				return _CardGrid10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid10 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Column6
		{
			get
			{
				return _Label_Column6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Column6 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Column7
		{
			get
			{
				return _Label_Column7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Column7 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Column8
		{
			get
			{
				return _Label_Column8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Column8 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox51
		{
			get
			{
				return _PictureBox51;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox51 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_CardsLeft
		{
			get
			{
				return _Label_CardsLeft;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_CardsLeft = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Points
		{
			get
			{
				return _Label_Points;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Points = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Round
		{
			get
			{
				return _Label_Round;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Round = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid1
		{
			get
			{
				return _CardGrid1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid1 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox52
		{
			get
			{
				return _PictureBox52;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox52 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid2
		{
			get
			{
				return _CardGrid2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid2 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid3
		{
			get
			{
				return _CardGrid3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid3 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid4
		{
			get
			{
				return _CardGrid4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid4 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid5
		{
			get
			{
				return _CardGrid5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid5 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid6
		{
			get
			{
				return _CardGrid6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid6 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox50
		{
			get
			{
				return _PictureBox50;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox50 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid7
		{
			get
			{
				return _CardGrid7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid7 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label9
		{
			get
			{
				return _Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label9 = value;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem2
		{
			get
			{
				return _MenuItem2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_MenuItem2 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Column5
		{
			get
			{
				return _Label_Column5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Column5 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox49
		{
			get
			{
				return _PictureBox49;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox49 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid8
		{
			get
			{
				return _CardGrid8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid8 = value;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MI_Recover
		{
			get
			{
				return _MI_Recover;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_MI_Recover != null)
				{
					_MI_Recover.Click -= MI_Recover_Click;
				}
				_MI_Recover = value;
				if (_MI_Recover != null)
				{
					_MI_Recover.Click += MI_Recover_Click;
				}
			}
		}
		internal virtual System.Windows.Forms.Button Button_GetDeal
		{
			get
			{
				return _Button_GetDeal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button_GetDeal != null)
				{
					_Button_GetDeal.Click -= Button_GetDeal_Click;
				}
				_Button_GetDeal = value;
				if (_Button_GetDeal != null)
				{
					_Button_GetDeal.Click += Button_GetDeal_Click;
				}
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid16
		{
			get
			{
				return _CardGrid16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid16 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox3
		{
			get
			{
				return _PictureBox3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox3 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox48
		{
			get
			{
				return _PictureBox48;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox48 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox4
		{
			get
			{
				return _PictureBox4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox4 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox5
		{
			get
			{
				return _PictureBox5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox5 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox6
		{
			get
			{
				return _PictureBox6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox6 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox7
		{
			get
			{
				return _PictureBox7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox7 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid9
		{
			get
			{
				return _CardGrid9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid9 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox8
		{
			get
			{
				return _PictureBox8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox8 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox9
		{
			get
			{
				return _PictureBox9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox9 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PB_NextCard
		{
			get
			{
				return _PB_NextCard;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PB_NextCard = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox10
		{
			get
			{
				return _PictureBox10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox10 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox11
		{
			get
			{
				return _PictureBox11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox11 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox12
		{
			get
			{
				return _PictureBox12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox12 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox2
		{
			get
			{
				return _PictureBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox2 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox47
		{
			get
			{
				return _PictureBox47;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox47 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox14
		{
			get
			{
				return _PictureBox14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox14 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox15
		{
			get
			{
				return _PictureBox15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox15 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label1
		{
			get
			{
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox16
		{
			get
			{
				return _PictureBox16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox16 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox17
		{
			get
			{
				return _PictureBox17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox17 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Column4
		{
			get
			{
				return _Label_Column4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Column4 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox18
		{
			get
			{
				return _PictureBox18;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox18 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid15
		{
			get
			{
				return _CardGrid15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid15 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox19
		{
			get
			{
				return _PictureBox19;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox19 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox20
		{
			get
			{
				return _PictureBox20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox20 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox21
		{
			get
			{
				return _PictureBox21;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox21 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Column1
		{
			get
			{
				return _Label_Column1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Column1 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox46
		{
			get
			{
				return _PictureBox46;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox46 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox22
		{
			get
			{
				return _PictureBox22;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox22 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox23
		{
			get
			{
				return _PictureBox23;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox23 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox24
		{
			get
			{
				return _PictureBox24;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox24 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Column3
		{
			get
			{
				return _Label_Column3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Column3 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label2
		{
			get
			{
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid14
		{
			get
			{
				return _CardGrid14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid14 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox25
		{
			get
			{
				return _PictureBox25;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox25 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid13
		{
			get
			{
				return _CardGrid13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid13 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox45
		{
			get
			{
				return _PictureBox45;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox45 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox44
		{
			get
			{
				return _PictureBox44;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox44 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid12
		{
			get
			{
				return _CardGrid12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid12 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox43
		{
			get
			{
				return _PictureBox43;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox43 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox42
		{
			get
			{
				return _PictureBox42;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox42 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox41
		{
			get
			{
				return _PictureBox41;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox41 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox40
		{
			get
			{
				return _PictureBox40;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox40 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox39
		{
			get
			{
				return _PictureBox39;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox39 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox38
		{
			get
			{
				return _PictureBox38;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox38 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox37
		{
			get
			{
				return _PictureBox37;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox37 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox36
		{
			get
			{
				return _PictureBox36;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox36 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox35
		{
			get
			{
				return _PictureBox35;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox35 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox CardGrid11
		{
			get
			{
				return _CardGrid11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CardGrid11 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox26
		{
			get
			{
				return _PictureBox26;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox26 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox34
		{
			get
			{
				return _PictureBox34;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox34 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox27
		{
			get
			{
				return _PictureBox27;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox27 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label_Column2
		{
			get
			{
				return _Label_Column2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label_Column2 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox33
		{
			get
			{
				return _PictureBox33;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox33 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox28
		{
			get
			{
				return _PictureBox28;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox28 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox32
		{
			get
			{
				return _PictureBox32;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox32 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label3
		{
			get
			{
				return _Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox31
		{
			get
			{
				return _PictureBox31;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox31 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox29
		{
			get
			{
				return _PictureBox29;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox29 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox PictureBox30
		{
			get
			{
				return _PictureBox30;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox30 = value;
			}
		}

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));
			this.RTB_Temp = new System.Windows.Forms.RichTextBox();
			this.TB_HostName = new System.Windows.Forms.TextBox();
			this.Button_WTG = new System.Windows.Forms.Button();
			this.Button_GoodLuck = new System.Windows.Forms.Button();
			this.Button_TYforHosting = new System.Windows.Forms.Button();
			this.Button_Register = new System.Windows.Forms.Button();
			this.CardGrid1 = new System.Windows.Forms.PictureBox();
			this.CardGrid2 = new System.Windows.Forms.PictureBox();
			this.CardGrid3 = new System.Windows.Forms.PictureBox();
			this.ToolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.PB_Blank = new System.Windows.Forms.PictureBox();
			this.MainMenu1 = new System.Windows.Forms.MainMenu();
			this.MenuItem1 = new System.Windows.Forms.MenuItem();
			this.MI_ReSet = new System.Windows.Forms.MenuItem();
			this.MenuItem2 = new System.Windows.Forms.MenuItem();
			this.MI_Recover = new System.Windows.Forms.MenuItem();
			this.MenuItem4 = new System.Windows.Forms.MenuItem();
			this.MI_Exit = new System.Windows.Forms.MenuItem();
			this.MenuItem5 = new System.Windows.Forms.MenuItem();
			this.MI_AlwaysOnTop = new System.Windows.Forms.MenuItem();
			this.PictureBox1 = SpinIcon(resources, "PictureBox1");
			this.PictureBox00 = SpinIcon(resources, "PictureBox00");
			this.PictureBox13 = SpinIcon(resources, "PictureBox13");
			this.PictureBox3 = SpinIcon(resources, "PictureBox3");
			this.PictureBox4 = SpinIcon(resources, "PictureBox4");
			this.PictureBox5 = SpinIcon(resources, "PictureBox5");
			this.PictureBox6 = SpinIcon(resources, "PictureBox6");
			this.PictureBox7 = SpinIcon(resources, "PictureBox7");
			this.PictureBox8 = SpinIcon(resources, "PictureBox8");
			this.PictureBox9 = SpinIcon(resources, "PictureBox9");
			this.PictureBox10 = SpinIcon(resources, "PictureBox10");
			this.PictureBox11 = SpinIcon(resources, "PictureBox11");
			this.PictureBox12 = SpinIcon(resources, "PictureBox12");
			this.PictureBox2 = SpinIcon(resources, "PictureBox2");
			this.PictureBox14 = SpinIcon(resources, "PictureBox14");
			this.PictureBox15 = SpinIcon(resources, "PictureBox15");
			this.PictureBox16 = SpinIcon(resources, "PictureBox16");
			this.PictureBox17 = SpinIcon(resources, "PictureBox17");
			this.PictureBox18 = SpinIcon(resources, "PictureBox18");
			this.PictureBox19 = SpinIcon(resources, "PictureBox19");
			this.PictureBox20 = SpinIcon(resources, "PictureBox20");
			this.PictureBox21 = SpinIcon(resources, "PictureBox21");
			this.PictureBox22 = SpinIcon(resources, "PictureBox22");
			this.PictureBox23 = SpinIcon(resources, "PictureBox23");
			this.PictureBox24 = SpinIcon(resources, "PictureBox24");
			this.PictureBox25 = SpinIcon(resources, "PictureBox25");
			this.PictureBox26 = SpinIcon(resources, "PictureBox26");
			this.PictureBox27 = SpinIcon(resources, "PictureBox27");
			this.PictureBox28 = SpinIcon(resources, "PictureBox28");
			this.PictureBox29 = SpinIcon(resources, "PictureBox29");
			this.PictureBox30 = SpinIcon(resources, "PictureBox30");
			this.PictureBox31 = SpinIcon(resources, "PictureBox31");
			this.PictureBox32 = SpinIcon(resources, "PictureBox32");
			this.PictureBox33 = SpinIcon(resources, "PictureBox33");
			this.PictureBox34 = SpinIcon(resources, "PictureBox34");
			this.PictureBox35 = SpinIcon(resources, "PictureBox35");
			this.PictureBox36 = SpinIcon(resources, "PictureBox36");
			this.PictureBox37 = SpinIcon(resources, "PictureBox37");
			this.PictureBox38 = SpinIcon(resources, "PictureBox38");
			this.PictureBox39 = SpinIcon(resources, "PictureBox39");
			this.PictureBox40 = SpinIcon(resources, "PictureBox40");
			this.PictureBox41 = SpinIcon(resources, "PictureBox41");
			this.PictureBox42 = SpinIcon(resources, "PictureBox42");
			this.PictureBox43 = SpinIcon(resources, "PictureBox43");
			this.PictureBox44 = SpinIcon(resources, "PictureBox44");
			this.PictureBox45 = SpinIcon(resources, "PictureBox45");
			this.PictureBox46 = SpinIcon(resources, "PictureBox46");
			this.PictureBox47 = SpinIcon(resources, "PictureBox47");
			this.PictureBox48 = SpinIcon(resources, "PictureBox48");
			this.PictureBox49 = SpinIcon(resources, "PictureBox49");
			this.PictureBox50 = SpinIcon(resources, "PictureBox50");
			this.PictureBox51 = SpinIcon(resources, "PictureBox51");
			this.PictureBox52 = SpinIcon(resources, "PictureBox52");
			this.CardGrid4 = new System.Windows.Forms.PictureBox();
			this.CardGrid5 = new System.Windows.Forms.PictureBox();
			this.CardGrid6 = new System.Windows.Forms.PictureBox();
			this.CardGrid7 = new System.Windows.Forms.PictureBox();
			this.CardGrid8 = new System.Windows.Forms.PictureBox();
			this.CardGrid10 = new System.Windows.Forms.PictureBox();
			this.CardGrid11 = new System.Windows.Forms.PictureBox();
			this.CardGrid12 = new System.Windows.Forms.PictureBox();
			this.CardGrid13 = new System.Windows.Forms.PictureBox();
			this.CardGrid14 = new System.Windows.Forms.PictureBox();
			this.CardGrid15 = new System.Windows.Forms.PictureBox();
			this.CardGrid16 = new System.Windows.Forms.PictureBox();
			this.CardGrid9 = new System.Windows.Forms.PictureBox();
			this.Label_Column1 = new System.Windows.Forms.Label();
			this.Label_Column2 = new System.Windows.Forms.Label();
			this.Label_Column3 = new System.Windows.Forms.Label();
			this.Label_Column4 = new System.Windows.Forms.Label();
			this.Label_Column5 = new System.Windows.Forms.Label();
			this.Label_Column6 = new System.Windows.Forms.Label();
			this.Label_Column7 = new System.Windows.Forms.Label();
			this.Label_Column8 = new System.Windows.Forms.Label();
			this.PB_NextCard = new System.Windows.Forms.PictureBox();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label_CardsLeft = new System.Windows.Forms.Label();
			this.Label_Points = new System.Windows.Forms.Label();
			this.Label_Round = new System.Windows.Forms.Label();
			this.Button_GetDeal = new System.Windows.Forms.Button();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			//RTB_Temp
			//
			this.RTB_Temp.Location = new System.Drawing.Point(480, 80);
			this.RTB_Temp.Name = "RTB_Temp";
			this.RTB_Temp.ReadOnly = true;
			this.RTB_Temp.Size = new System.Drawing.Size(40, 48);
			this.RTB_Temp.TabIndex = 9;
			this.RTB_Temp.TabStop = false;
			this.RTB_Temp.Text = "";
			//
			//TB_HostName
			//
			this.TB_HostName.BackColor = System.Drawing.Color.WhiteSmoke;
			this.TB_HostName.Location = new System.Drawing.Point(144, 222);
			this.TB_HostName.Name = "TB_HostName";
			this.TB_HostName.ReadOnly = true;
			this.TB_HostName.Size = new System.Drawing.Size(135, 20);
			this.TB_HostName.TabIndex = 11;
			this.TB_HostName.Text = "";
			this.TB_HostName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
			//
			//Button_WTG
			//
			this.Button_WTG.Location = new System.Drawing.Point(208, 248);
			this.Button_WTG.Name = "Button_WTG";
			this.Button_WTG.Size = new System.Drawing.Size(72, 24);
			this.Button_WTG.TabIndex = 12;
			this.Button_WTG.Text = "WTG";
			//
			//Button_GoodLuck
			//
			this.Button_GoodLuck.Location = new System.Drawing.Point(112, 248);
			this.Button_GoodLuck.Name = "Button_GoodLuck";
			this.Button_GoodLuck.Size = new System.Drawing.Size(96, 24);
			this.Button_GoodLuck.TabIndex = 12;
			this.Button_GoodLuck.Text = "Good Luck";
			//
			//Button_TYforHosting
			//
			this.Button_TYforHosting.Location = new System.Drawing.Point(0, 248);
			this.Button_TYforHosting.Name = "Button_TYforHosting";
			this.Button_TYforHosting.Size = new System.Drawing.Size(112, 24);
			this.Button_TYforHosting.TabIndex = 12;
			this.Button_TYforHosting.Text = "TY for Hosting";
			//
			//Button_Register
			//
			this.Button_Register.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button_Register.Location = new System.Drawing.Point(0, 220);
			this.Button_Register.Name = "Button_Register";
			this.Button_Register.Size = new System.Drawing.Size(136, 24);
			this.Button_Register.TabIndex = 10;
			this.Button_Register.Text = "Register";
			//
			//CardGrid1
			//
			this.CardGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid1.Location = new System.Drawing.Point(36, 36);
			this.CardGrid1.Name = "CardGrid1";
			this.CardGrid1.Size = new System.Drawing.Size(40, 40);
			this.CardGrid1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid1.TabIndex = 30;
			this.CardGrid1.TabStop = false;
			//
			//CardGrid2
			//
			this.CardGrid2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid2.Location = new System.Drawing.Point(81, 36);
			this.CardGrid2.Name = "CardGrid2";
			this.CardGrid2.Size = new System.Drawing.Size(40, 40);
			this.CardGrid2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid2.TabIndex = 30;
			this.CardGrid2.TabStop = false;
			//
			//CardGrid3
			//
			this.CardGrid3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid3.Location = new System.Drawing.Point(126, 36);
			this.CardGrid3.Name = "CardGrid3";
			this.CardGrid3.Size = new System.Drawing.Size(40, 40);
			this.CardGrid3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid3.TabIndex = 30;
			this.CardGrid3.TabStop = false;
			//
			//ToolTip1
			//
			this.ToolTip1.AutoPopDelay = 5000;
			this.ToolTip1.InitialDelay = 50;
			this.ToolTip1.ReshowDelay = 100;
			this.ToolTip1.ShowAlways = true;
			//
			//PB_Blank
			//
			this.PB_Blank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.PB_Blank.Location = new System.Drawing.Point(480, 16);
			this.PB_Blank.Name = "PB_Blank";
			this.PB_Blank.Size = new System.Drawing.Size(36, 36);
			this.PB_Blank.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.PB_Blank.TabIndex = 30;
			this.PB_Blank.TabStop = false;
			//
			//MainMenu1
			//
			this.MainMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MenuItem1, this.MenuItem5});
			//
			//MenuItem1
			//
			this.MenuItem1.Index = 0;
			this.MenuItem1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_ReSet, this.MenuItem2, this.MI_Recover, this.MenuItem4, this.MI_Exit});
			this.MenuItem1.Text = "File";
			//
			//MI_ReSet
			//
			this.MI_ReSet.Index = 0;
			this.MI_ReSet.Text = "Reset";
			//
			//MenuItem2
			//
			this.MenuItem2.Index = 1;
			this.MenuItem2.Text = "-";
			//
			//MI_Recover
			//
			this.MI_Recover.Index = 2;
			this.MI_Recover.Text = "Recover";
			//
			//MenuItem4
			//
			this.MenuItem4.Index = 3;
			this.MenuItem4.Text = "-";
			//
			//MI_Exit
			//
			this.MI_Exit.Index = 4;
			this.MI_Exit.Text = "Exit";
			//
			//MenuItem5
			//
			this.MenuItem5.Index = 1;
			this.MenuItem5.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_AlwaysOnTop});
			this.MenuItem5.Text = "View";
			//
			//MI_AlwaysOnTop
			//
			this.MI_AlwaysOnTop.Index = 0;
			this.MI_AlwaysOnTop.Text = "Always On Top";
			//
			//CardGrid4
			//
			this.CardGrid4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid4.Location = new System.Drawing.Point(171, 36);
			this.CardGrid4.Name = "CardGrid4";
			this.CardGrid4.Size = new System.Drawing.Size(40, 40);
			this.CardGrid4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid4.TabIndex = 30;
			this.CardGrid4.TabStop = false;
			//
			//CardGrid5
			//
			this.CardGrid5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid5.Location = new System.Drawing.Point(36, 81);
			this.CardGrid5.Name = "CardGrid5";
			this.CardGrid5.Size = new System.Drawing.Size(40, 40);
			this.CardGrid5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid5.TabIndex = 30;
			this.CardGrid5.TabStop = false;
			//
			//CardGrid6
			//
			this.CardGrid6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid6.Location = new System.Drawing.Point(81, 81);
			this.CardGrid6.Name = "CardGrid6";
			this.CardGrid6.Size = new System.Drawing.Size(40, 40);
			this.CardGrid6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid6.TabIndex = 30;
			this.CardGrid6.TabStop = false;
			//
			//CardGrid7
			//
			this.CardGrid7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid7.Location = new System.Drawing.Point(126, 81);
			this.CardGrid7.Name = "CardGrid7";
			this.CardGrid7.Size = new System.Drawing.Size(40, 40);
			this.CardGrid7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid7.TabIndex = 30;
			this.CardGrid7.TabStop = false;
			//
			//CardGrid8
			//
			this.CardGrid8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid8.Location = new System.Drawing.Point(171, 81);
			this.CardGrid8.Name = "CardGrid8";
			this.CardGrid8.Size = new System.Drawing.Size(40, 40);
			this.CardGrid8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid8.TabIndex = 30;
			this.CardGrid8.TabStop = false;
			//
			//CardGrid10
			//
			this.CardGrid10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid10.Location = new System.Drawing.Point(81, 126);
			this.CardGrid10.Name = "CardGrid10";
			this.CardGrid10.Size = new System.Drawing.Size(40, 40);
			this.CardGrid10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid10.TabIndex = 30;
			this.CardGrid10.TabStop = false;
			//
			//CardGrid11
			//
			this.CardGrid11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid11.Location = new System.Drawing.Point(126, 126);
			this.CardGrid11.Name = "CardGrid11";
			this.CardGrid11.Size = new System.Drawing.Size(40, 40);
			this.CardGrid11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid11.TabIndex = 30;
			this.CardGrid11.TabStop = false;
			//
			//CardGrid12
			//
			this.CardGrid12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid12.Location = new System.Drawing.Point(171, 126);
			this.CardGrid12.Name = "CardGrid12";
			this.CardGrid12.Size = new System.Drawing.Size(40, 40);
			this.CardGrid12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid12.TabIndex = 30;
			this.CardGrid12.TabStop = false;
			//
			//CardGrid13
			//
			this.CardGrid13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid13.Location = new System.Drawing.Point(36, 171);
			this.CardGrid13.Name = "CardGrid13";
			this.CardGrid13.Size = new System.Drawing.Size(40, 40);
			this.CardGrid13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid13.TabIndex = 30;
			this.CardGrid13.TabStop = false;
			//
			//CardGrid14
			//
			this.CardGrid14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid14.Location = new System.Drawing.Point(81, 171);
			this.CardGrid14.Name = "CardGrid14";
			this.CardGrid14.Size = new System.Drawing.Size(40, 40);
			this.CardGrid14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid14.TabIndex = 30;
			this.CardGrid14.TabStop = false;
			//
			//CardGrid15
			//
			this.CardGrid15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid15.Location = new System.Drawing.Point(126, 171);
			this.CardGrid15.Name = "CardGrid15";
			this.CardGrid15.Size = new System.Drawing.Size(40, 40);
			this.CardGrid15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid15.TabIndex = 30;
			this.CardGrid15.TabStop = false;
			//
			//CardGrid16
			//
			this.CardGrid16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid16.Location = new System.Drawing.Point(171, 171);
			this.CardGrid16.Name = "CardGrid16";
			this.CardGrid16.Size = new System.Drawing.Size(40, 40);
			this.CardGrid16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid16.TabIndex = 30;
			this.CardGrid16.TabStop = false;
			//
			//CardGrid9
			//
			this.CardGrid9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.CardGrid9.Location = new System.Drawing.Point(36, 126);
			this.CardGrid9.Name = "CardGrid9";
			this.CardGrid9.Size = new System.Drawing.Size(40, 40);
			this.CardGrid9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.CardGrid9.TabIndex = 30;
			this.CardGrid9.TabStop = false;
			//
			//Label_Column1
			//
			this.Label_Column1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Column1.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Column1.Location = new System.Drawing.Point(36, 0);
			this.Label_Column1.Name = "Label_Column1";
			this.Label_Column1.Size = new System.Drawing.Size(40, 30);
			this.Label_Column1.TabIndex = 31;
			this.Label_Column1.Text = "0";
			this.Label_Column1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Column2
			//
			this.Label_Column2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Column2.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Column2.Location = new System.Drawing.Point(81, 0);
			this.Label_Column2.Name = "Label_Column2";
			this.Label_Column2.Size = new System.Drawing.Size(40, 30);
			this.Label_Column2.TabIndex = 31;
			this.Label_Column2.Text = "0";
			this.Label_Column2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Column3
			//
			this.Label_Column3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Column3.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Column3.Location = new System.Drawing.Point(126, 0);
			this.Label_Column3.Name = "Label_Column3";
			this.Label_Column3.Size = new System.Drawing.Size(40, 30);
			this.Label_Column3.TabIndex = 31;
			this.Label_Column3.Text = "0";
			this.Label_Column3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Column4
			//
			this.Label_Column4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Column4.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Column4.Location = new System.Drawing.Point(171, 0);
			this.Label_Column4.Name = "Label_Column4";
			this.Label_Column4.Size = new System.Drawing.Size(40, 30);
			this.Label_Column4.TabIndex = 31;
			this.Label_Column4.Text = "0";
			this.Label_Column4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Column5
			//
			this.Label_Column5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Column5.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Column5.Location = new System.Drawing.Point(0, 36);
			this.Label_Column5.Name = "Label_Column5";
			this.Label_Column5.Size = new System.Drawing.Size(30, 40);
			this.Label_Column5.TabIndex = 31;
			this.Label_Column5.Text = "0";
			this.Label_Column5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Column6
			//
			this.Label_Column6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Column6.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Column6.Location = new System.Drawing.Point(0, 81);
			this.Label_Column6.Name = "Label_Column6";
			this.Label_Column6.Size = new System.Drawing.Size(30, 40);
			this.Label_Column6.TabIndex = 31;
			this.Label_Column6.Text = "0";
			this.Label_Column6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Column7
			//
			this.Label_Column7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Column7.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Column7.Location = new System.Drawing.Point(0, 126);
			this.Label_Column7.Name = "Label_Column7";
			this.Label_Column7.Size = new System.Drawing.Size(30, 40);
			this.Label_Column7.TabIndex = 31;
			this.Label_Column7.Text = "0";
			this.Label_Column7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Column8
			//
			this.Label_Column8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Column8.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Column8.Location = new System.Drawing.Point(0, 171);
			this.Label_Column8.Name = "Label_Column8";
			this.Label_Column8.Size = new System.Drawing.Size(30, 40);
			this.Label_Column8.TabIndex = 31;
			this.Label_Column8.Text = "0";
			this.Label_Column8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//PB_NextCard
			//
			this.PB_NextCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.PB_NextCard.Location = new System.Drawing.Point(232, 32);
			this.PB_NextCard.Name = "PB_NextCard";
			this.PB_NextCard.Size = new System.Drawing.Size(48, 48);
			this.PB_NextCard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.PB_NextCard.TabIndex = 30;
			this.PB_NextCard.TabStop = false;
			//
			//Label9
			//
			this.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label9.Location = new System.Drawing.Point(232, 2);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(48, 28);
			this.Label9.TabIndex = 31;
			this.Label9.Text = "Next Card";
			this.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_CardsLeft
			//
			this.Label_CardsLeft.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_CardsLeft.Location = new System.Drawing.Point(232, 120);
			this.Label_CardsLeft.Name = "Label_CardsLeft";
			this.Label_CardsLeft.Size = new System.Drawing.Size(48, 16);
			this.Label_CardsLeft.TabIndex = 31;
			this.Label_CardsLeft.Text = "0";
			this.Label_CardsLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Points
			//
			this.Label_Points.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Points.Location = new System.Drawing.Point(232, 156);
			this.Label_Points.Name = "Label_Points";
			this.Label_Points.Size = new System.Drawing.Size(48, 16);
			this.Label_Points.TabIndex = 31;
			this.Label_Points.Text = "0";
			this.Label_Points.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Round
			//
			this.Label_Round.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Round.Location = new System.Drawing.Point(232, 192);
			this.Label_Round.Name = "Label_Round";
			this.Label_Round.Size = new System.Drawing.Size(48, 16);
			this.Label_Round.TabIndex = 31;
			this.Label_Round.Text = "0";
			this.Label_Round.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Button_GetDeal
			//
			this.Button_GetDeal.Enabled = false;
			this.Button_GetDeal.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button_GetDeal.Location = new System.Drawing.Point(0, 220);
			this.Button_GetDeal.Name = "Button_GetDeal";
			this.Button_GetDeal.Size = new System.Drawing.Size(136, 24);
			this.Button_GetDeal.TabIndex = 10;
			this.Button_GetDeal.Text = "Get Deal";
			this.Button_GetDeal.Visible = false;
			//
			//Label1
			//
			this.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label1.Location = new System.Drawing.Point(232, 88);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(48, 32);
			this.Label1.TabIndex = 31;
			this.Label1.Text = "Cards Left";
			this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label2
			//
			this.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label2.Location = new System.Drawing.Point(232, 140);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(48, 16);
			this.Label2.TabIndex = 31;
			this.Label2.Text = "Points";
			this.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label3
			//
			this.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label3.Location = new System.Drawing.Point(232, 176);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(48, 16);
			this.Label3.TabIndex = 31;
			this.Label3.Text = "Round";
			this.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Form1
			//
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 13);
			this.ClientSize = new System.Drawing.Size(282, 275);
			this.Controls.Add(this.Label_Column1);
			this.Controls.Add(this.PictureBox00);
			this.Controls.Add(this.RTB_Temp);
			this.Controls.Add(this.Button_WTG);
			this.Controls.Add(this.Button_GoodLuck);
			this.Controls.Add(this.Button_TYforHosting);
			this.Controls.Add(this.CardGrid3);
			this.Controls.Add(this.CardGrid1);
			this.Controls.Add(this.CardGrid2);
			this.Controls.Add(this.PB_Blank);
			this.Controls.Add(this.PictureBox1);
			this.Controls.Add(this.PictureBox13);
			this.Controls.Add(this.PictureBox3);
			this.Controls.Add(this.PictureBox4);
			this.Controls.Add(this.PictureBox5);
			this.Controls.Add(this.PictureBox6);
			this.Controls.Add(this.PictureBox7);
			this.Controls.Add(this.PictureBox8);
			this.Controls.Add(this.PictureBox9);
			this.Controls.Add(this.PictureBox10);
			this.Controls.Add(this.PictureBox11);
			this.Controls.Add(this.PictureBox12);
			this.Controls.Add(this.PictureBox2);
			this.Controls.Add(this.PictureBox14);
			this.Controls.Add(this.PictureBox15);
			this.Controls.Add(this.PictureBox16);
			this.Controls.Add(this.PictureBox17);
			this.Controls.Add(this.PictureBox18);
			this.Controls.Add(this.PictureBox19);
			this.Controls.Add(this.PictureBox20);
			this.Controls.Add(this.PictureBox21);
			this.Controls.Add(this.PictureBox22);
			this.Controls.Add(this.PictureBox23);
			this.Controls.Add(this.PictureBox24);
			this.Controls.Add(this.PictureBox25);
			this.Controls.Add(this.PictureBox26);
			this.Controls.Add(this.PictureBox27);
			this.Controls.Add(this.PictureBox28);
			this.Controls.Add(this.PictureBox29);
			this.Controls.Add(this.PictureBox30);
			this.Controls.Add(this.PictureBox31);
			this.Controls.Add(this.PictureBox32);
			this.Controls.Add(this.PictureBox33);
			this.Controls.Add(this.PictureBox34);
			this.Controls.Add(this.PictureBox35);
			this.Controls.Add(this.PictureBox36);
			this.Controls.Add(this.PictureBox37);
			this.Controls.Add(this.PictureBox38);
			this.Controls.Add(this.PictureBox39);
			this.Controls.Add(this.PictureBox40);
			this.Controls.Add(this.PictureBox41);
			this.Controls.Add(this.PictureBox42);
			this.Controls.Add(this.PictureBox43);
			this.Controls.Add(this.PictureBox44);
			this.Controls.Add(this.PictureBox45);
			this.Controls.Add(this.PictureBox46);
			this.Controls.Add(this.PictureBox47);
			this.Controls.Add(this.PictureBox48);
			this.Controls.Add(this.PictureBox49);
			this.Controls.Add(this.PictureBox50);
			this.Controls.Add(this.PictureBox51);
			this.Controls.Add(this.PictureBox52);
			this.Controls.Add(this.CardGrid4);
			this.Controls.Add(this.CardGrid5);
			this.Controls.Add(this.CardGrid6);
			this.Controls.Add(this.CardGrid7);
			this.Controls.Add(this.CardGrid8);
			this.Controls.Add(this.CardGrid10);
			this.Controls.Add(this.CardGrid11);
			this.Controls.Add(this.CardGrid12);
			this.Controls.Add(this.CardGrid13);
			this.Controls.Add(this.CardGrid14);
			this.Controls.Add(this.CardGrid15);
			this.Controls.Add(this.CardGrid16);
			this.Controls.Add(this.CardGrid9);
			this.Controls.Add(this.Label_Column2);
			this.Controls.Add(this.Label_Column3);
			this.Controls.Add(this.Label_Column4);
			this.Controls.Add(this.Label_Column5);
			this.Controls.Add(this.Label_Column6);
			this.Controls.Add(this.Label_Column7);
			this.Controls.Add(this.Label_Column8);
			this.Controls.Add(this.PB_NextCard);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.Label_CardsLeft);
			this.Controls.Add(this.Label_Points);
			this.Controls.Add(this.Label_Round);
			this.Controls.Add(this.TB_HostName);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Button_Register);
			this.Controls.Add(this.Button_GetDeal);
			this.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MaximizeBox = false;
			this.Menu = this.MainMenu1;
			this.Name = "Form1";
			this.Text = "Blitz 21 Player Card";
			this.ResumeLayout(false);
		}

		/// <summary>
		/// One of the hidden card pictures (PictureBox00 to PictureBox52) that the grid and Next Card
		/// copy their images from.
		/// </summary>
		private static System.Windows.Forms.PictureBox SpinIcon(System.Resources.ResourceManager resources, string name)
		{
			System.Windows.Forms.PictureBox icon = new System.Windows.Forms.PictureBox();
			icon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			icon.Image = ((System.Drawing.Image)(resources.GetObject(name + ".Image")));
			icon.Location = new System.Drawing.Point(528, 16);
			icon.Name = name;
			icon.Size = new System.Drawing.Size(36, 36);
			icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			icon.TabIndex = 30;
			icon.TabStop = false;
			return icon;
		}
	}
}
