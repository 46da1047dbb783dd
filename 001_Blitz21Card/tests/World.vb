<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A folder of the stand-in's files (chat.txt, windows.txt, buttons.txt) made the current
''' directory, where the card is opened as a player starts it, and its message boxes answered.
''' </summary>
Friend Class World
    Implements IDisposable

    Friend Const RegisterPrompt As String = "Dealer:  * Blitz-21: Please Register Your Card Now * " & vbLf
    Friend ReadOnly Folder As String
    Friend Card As Blitz21Card.Form1
    ''' <summary>The texts of the message boxes answered so far.</summary>
    Friend ReadOnly Boxes As New List(Of String)
    ''' <summary>The button that answers them.</summary>
    Friend Answer As String = "OK"
    Private WithEvents Ticker As New Timer With {.Interval = 50}
    Private ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>Files as name, text pairs.</summary>
    Sub New(ParamArray files() As String)
        Folder = Path.Combine(Path.GetTempPath(), "blitz21-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        For i As Integer = 0 To files.Length - 1 Step 2
            Write(files(i), files(i + 1))
        Next
        Environment.CurrentDirectory = Folder
        Ticker.Start()
    End Sub

    Function Open() As Blitz21Card.Form1
        Card = New Blitz21Card.Form1()
        Card.Show()
        Application.DoEvents()
        Return Card
    End Function

    ''' <summary>Opens the card in a chat with a Blitz-21 register prompt from Dealer and registers.</summary>
    Function Registered() As Blitz21Card.Form1
        Write("chat.txt", RegisterPrompt)
        Open().Button_Register.PerformClick()
        Return Card
    End Function

    ''' <summary>
    ''' A host's deal line: the host's name coded with the key character "D" (value 0), the flag
    ''' "B" for a started round or "C" for one whose timer line must be in the chat, then a suit
    ''' and a number character for each card (1 to 52), the first pair the first card to come.
    ''' Cards after those given are twos of spades.
    ''' </summary>
    Shared Function Deal(host As String, round As Integer, points As Integer, started As Boolean, ParamArray cards() As Integer) As String
        Dim coded As String = ""
        For Each c As Char In host
            coded &= ChrW(AscW(c) + 8)
        Next
        coded &= "D" & If(started, "B", "C")
        For i As Integer = 0 To 51
            Dim card As Integer = If(i < cards.Length, cards(i), 2)
            coded &= ChrW(74 + (card - 1) \ 13) & ChrW(74 + (card - 1) Mod 13)
        Next
        Return vbLf & "ESP from " & host & ": Blitz21Deal" & round & "|" & points & "|" & coded & vbLf
    End Function

    ''' <summary>Appends to the chat, as the host or another avatar would.</summary>
    Sub Say(text As String)
        File.AppendAllText(Path.Combine(Folder, "chat.txt"), text)
    End Sub

    ''' <summary>Clicks grid cells as the player does.</summary>
    Sub Play(ParamArray cells() As Integer)
        Dim onClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each cell As Integer In cells
            onClick.Invoke(Card.Controls("CardGrid" & cell), {EventArgs.Empty})
        Next
    End Sub

    Function Tip(control As Control) As String
        Return Card.ToolTip1.GetToolTip(control)
    End Function

    ''' <summary>The eight totals: four columns, then four rows.</summary>
    Function Totals() As String
        Return String.Join(" ", From n In Enumerable.Range(1, 8) Select Card.Controls("Label_Column" & n).Text)
    End Function

    Sub Write(name As String, text As String)
        File.WriteAllText(Path.Combine(Folder, name), text)
    End Sub

    Function Read(name As String) As String
        Return File.ReadAllText(Path.Combine(Folder, name))
    End Function

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        For Each box As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If box.GetType().Name <> "MessageBoxForm" OrElse Not box.Visible OrElse Not Answered.Add(box) Then Continue For
            Boxes.Add(CStr(box.GetType().GetField("msgbox_text", flags).GetValue(box)))
            For Each button As Button In CType(box.GetType().GetField("buttons", flags).GetValue(box), Button())
                If button IsNot Nothing AndAlso button.Text.Replace("&", "") = Answer Then
                    button.PerformClick()
                    Exit For
                End If
            Next
        Next
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
        If Card IsNot Nothing Then Card.Dispose()
        ' Mono's GDI+ is not thread-safe: the card's fonts and pictures are finalized here, while
        ' no test draws, rather than on the finalizer thread during the next test.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Folder, True)
    End Sub
End Class
