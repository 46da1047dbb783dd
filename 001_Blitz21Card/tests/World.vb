<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A folder of the stand-in's files (chat.txt, windows.txt, buttons.txt) made the current
''' directory, where the card is opened as a player starts it, and its message boxes answered.
''' </summary>
Friend Class World
    Implements IDisposable

    Friend ReadOnly Folder As String
    Friend Card As Blitz21Card.Form1
    ''' <summary>The texts of the message boxes answered so far.</summary>
    Friend ReadOnly Boxes As New List(Of String)
    Friend Answer As String = "OK"
    Private WithEvents Ticker As New Timer With {.Interval = 50}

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

    Sub Write(name As String, text As String)
        File.WriteAllText(Path.Combine(Folder, name), text)
    End Sub

    Function Read(name As String) As String
        Return File.ReadAllText(Path.Combine(Folder, name))
    End Function

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        For Each box As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If box.GetType().Name <> "MessageBoxForm" OrElse Not box.Visible Then Continue For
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
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Folder, True)
    End Sub
End Class
