' Declares the main form class: native entry points, the controls built for the window, and the
' card and grid state the form keeps. The native functions come from two places. One group is
' imported from vzdapiold.dll; several of them pass ANSI strings and some take a timeout. The
' other group is user32, for finding a top-level window, renaming it, and reading its text through
' messages. The constructor builds the controls before anything else, and Dispose releases the
' component container before the base form. The arrays at the end pair picture boxes and labels
' with integer values of matching bounds.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declare statements bind to the DLL at first call, not when the form loads, so a missing
    ''' vzdapiold.dll surfaces as a DllNotFoundException only when one of these functions is first
    ''' invoked.
    ''' </summary>
    Private Declare Function DapiStart Lib "vzdapiold.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal AppName As String) As Boolean

    ''' <summary>
    ''' Unlike DapiStart, this returns Integer rather than Boolean, so callers test a number instead
    ''' of True or False.
    ''' </summary>
    Private Declare Function DapiStop Lib "vzdapiold.dll" () As Integer

    Private Declare Function DapiIsVZThere Lib "vzdapiold.dll" () As Boolean

    ''' <summary>
    ''' The Buffer and length arguments travel together, so a caller sizing one should size the
    ''' other; the text reaches the caller through the String return value.
    ''' </summary>
    Private Declare Function DapiGetText Lib "vzdapiold.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Buffer As String, ByVal length As Integer, ByVal Timeout As Integer) As String

    Private Declare Function DapiSpeak Lib "vzdapiold.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean

    Private Declare Function DapiThink Lib "vzdapiold.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean

    ''' <summary>
    ''' Both strings, Avatar and txt, are marshaled as ANSI, so characters outside the current code
    ''' page cannot pass through unchanged.
    ''' </summary>
    Private Declare Function DapiESP Lib "vzdapiold.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Avatar As String, <MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean

    ''' <summary>
    ''' ButtonNumber is a Short, so an Integer argument above 32767 overflows when it is converted
    ''' for this call.
    ''' </summary>
    Private Declare Function DapiPressButton Lib "vzdapiold.dll" (ByVal ButtonNumber As Short) As Boolean

    Private Declare Function DapiIsButtonActive Lib "vzdapiold.dll" (ByVal ButtonNumber As Short) As Boolean

    ''' <summary>
    ''' The window is passed as a 32-bit Integer, the same width used for the handles in the user32
    ''' declarations below.
    ''' </summary>
    Private Declare Function DapiSetVZWindow Lib "vzdapiold.dll" (ByVal Window As Integer) As Boolean

    ''' <summary>
    ''' This has the same buffer, length and timeout shape as DapiGetText, and its result likewise
    ''' comes back as the return value.
    ''' </summary>
    Private Declare Function DapiGetVZWindowList Lib "vzdapiold.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Buffer As String, ByVal length As Integer, ByVal Timeout As Integer) As String

    ''' <summary>
    ''' WM_GETTEXT asks a window to copy its text into a caller buffer; wParam is the buffer size in
    ''' characters, including the terminating null.
    ''' </summary>
    Private Const WM_GETTEXT As Integer = &HD
    ''' <summary>
    ''' WM_GETTEXTLENGTH returns the text length without the terminator, so a buffer for WM_GETTEXT
    ''' needs that length plus one; for example, a length of 10 needs capacity 11.
    ''' </summary>
    Private Const WM_GETTEXTLENGTH As Integer = &HE
    ''' <summary>
    ''' With no As clause, this is typed Object and is late bound under Option Strict Off; because
    ''' it is Shared, every Form1 instance sees one value.
    ''' </summary>
    Public Shared recoverpath

    ''' <summary>
    ''' A Nothing argument leaves that criterion unmatched, so a window can be found by title alone;
    ''' the result is zero when no top-level window matches.
    ''' </summary>
    Declare Function FindWindow Lib "user32" Alias "FindWindowA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpClassName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    ''' <summary>
    ''' Returns nonzero on success; the text is converted to ANSI before it is sent.
    ''' </summary>
    Declare Function SetWindowText Lib "user32" Alias "SetWindowTextA" (ByVal hwnd As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String) As Integer
    ''' <summary>
    ''' Both names alias SendMessageA; the separate declarations let lParam be a plain Integer for
    ''' numeric messages such as WM_GETTEXTLENGTH.
    ''' </summary>
    Declare Function SendMessageByNum Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' Here the marshaler turns the StringBuilder into a writable buffer, so its capacity must be
    ''' at least the wParam sent with WM_GETTEXT, or the target may write past it.
    ''' </summary>
    Declare Function SendMessageByString Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As System.Text.StringBuilder) As Integer

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Designer-built controls exist only after InitializeComponent returns, so setup that touches
    ''' them must follow that call.
    ''' </summary>
    Public Sub New()
        ' A call to the base constructor must be the first statement in a VB constructor.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True on an explicit Dispose and False from the finalizer, when other
        ' managed objects may already be gone and must not be touched.
        If disposing Then
            ' The container can be Nothing when the designer created no components needing
            ' disposal, so it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True, so the form's own resources are
        ' released in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on methods attach to these controls' events whenever a field
    ''' is assigned.
    ''' </summary>
    Friend WithEvents RTB_Temp As System.Windows.Forms.RichTextBox
    Friend WithEvents TB_HostName As System.Windows.Forms.TextBox
    Friend WithEvents Button_WTG As System.Windows.Forms.Button
    Friend WithEvents Button_GoodLuck As System.Windows.Forms.Button
    Friend WithEvents Button_TYforHosting As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Blank As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Button_Register As System.Windows.Forms.Button
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents GB_WindowSelect As System.Windows.Forms.GroupBox
    Friend WithEvents Button_ExitWindowSelect As System.Windows.Forms.Button
    Friend WithEvents MI_ViewWindowSelect As System.Windows.Forms.MenuItem
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents MI_AlwaysOnTop As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents MI_ReSet As System.Windows.Forms.MenuItem
    Friend WithEvents Button_dapiRefresh As System.Windows.Forms.Button
    Friend WithEvents MI_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_RenameWindows As System.Windows.Forms.Button
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MI_Recover As System.Windows.Forms.MenuItem
    Friend WithEvents Label_Column8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox45 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox44 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Column7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_GetDeal As System.Windows.Forms.Button
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Column6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_NextCard As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Column1 As System.Windows.Forms.Label
    Friend WithEvents Label_Column2 As System.Windows.Forms.Label
    Friend WithEvents Label_Column3 As System.Windows.Forms.Label
    Friend WithEvents Label_Column5 As System.Windows.Forms.Label
    Friend WithEvents Label_Column4 As System.Windows.Forms.Label
    Friend WithEvents CardGrid16 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid15 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid14 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid13 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid12 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid11 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CardGrid9 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid8 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid7 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid6 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid5 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid4 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid3 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid2 As System.Windows.Forms.PictureBox
    Friend WithEvents CardGrid1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Round As System.Windows.Forms.Label
    Friend WithEvents Label_Points As System.Windows.Forms.Label
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_CardsLeft As System.Windows.Forms.Label
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox00 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

#End Region

    ''' <summary>
    ''' These two strings are held per instance and can be changed at run time, unlike the Const
    ''' values above.
    ''' </summary>
    Private CardName As String = "Blitz 21 Player Card"
    Private AntiCardName As String = "Anti-Blitz Player Card"
    ''' <summary>
    ''' The leading space lets this be appended directly after a title string without adding a
    ''' separator.
    ''' </summary>
    Dim VersionNumber As String = " v1.01"
    ''' <summary>
    ''' VB array bounds are inclusive, so SpinIcons(52) has 53 slots, indices 0 through 52, matching
    ''' the bounds of Cards.
    ''' </summary>
    Dim SpinIcons(52) As PictureBox
    ''' <summary>
    ''' CardsGrid has 17 slots, 0 through 16, the same bounds as GridCards and GridCardsBackup, so
    ''' one index can address a picture box and both of its values.
    ''' </summary>
    Dim CardsGrid(16) As PictureBox
    ''' <summary>
    ''' Cards has 53 integer slots, the same bounds as SpinIcons, so the two can be walked with one
    ''' index.
    ''' </summary>
    Dim Cards(52) As Integer
    Dim CardsPlayed As String = ""
    ''' <summary>
    ''' These integers share bounds with CardsGrid, so an index into one is valid in the other.
    ''' </summary>
    Dim GridCards(16) As Integer
    ''' <summary>
    ''' Having the same bounds as GridCards, this array can take a whole grid index for index with
    ''' no resizing.
    ''' </summary>
    Dim GridCardsBackup(16) As Integer
    ''' <summary>
    ''' CardTotals has nine slots, 0 through 8, and the form declares eight Label_Column fields that
    ''' could fill them.
    ''' </summary>
    Dim CardTotals(8) As Label
    ''' <summary>
    ''' Starts False for each new form, so no grid click is recorded until one is set.
    ''' </summary>
    Dim GridClicked As Boolean = False

End Class
