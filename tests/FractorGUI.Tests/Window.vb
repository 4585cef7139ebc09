' Drives the main window as the program creates it, and answers its modal dialogs from a timer.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Window
    ''' <summary>A fresh main window, from My.Forms as the program makes it, with main_Load run.</summary>
    Function OpenMain() As Global.Fractor_GUI.main
        Global.Fractor_GUI.My.MyProject.Forms.main = Nothing
        Global.Fractor_GUI.My.MyProject.Forms.rcolors = Nothing
        Dim f = Global.Fractor_GUI.My.MyProject.Forms.main
        f.Show()
        Return f
    End Function

    ''' <summary>The semi-random colour options that the main window reads and writes.</summary>
    Function Colours() As Global.Fractor_GUI.rcolors
        Return Global.Fractor_GUI.My.MyProject.Forms.rcolors
    End Function

    ''' <summary>
    ''' Runs act while a timer answers each modal dialog it opens with the next reply, and closes any
    ''' beyond them. Returns what each dialog showed: a message box's text, else its title.
    ''' </summary>
    Function Answer(act As Action, ParamArray replies() As Action(Of Form)) As List(Of String)
        Dim shown As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso answered.Add(x)).ToList()
                                   Dim text = d.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   shown.Add(If(text Is Nothing, d.Text, CStr(text.GetValue(d))))
                                   Dim reply As Action(Of Form) = If(shown.Count <= replies.Length, replies(shown.Count - 1), Sub(x) x.Close())
                                   ' Answered after the tick returns, so that the timer can answer a dialog that the reply opens.
                                   d.BeginInvoke(reply, d)
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Dispose()
        End Try
        Return shown
    End Function

    Function Click(b As Button) As Action
        Return Sub() b.PerformClick()
    End Function

    ''' <summary>Clicks the dialog's button that bears this text.</summary>
    Function Press(text As String) As Action(Of Form)
        Return Sub(d) AllControls(d).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>OK on a file dialog (after its FileName was set), a message box or an input box.</summary>
    Public ReadOnly Accept As Action(Of Form) = Sub(d) CType(d.AcceptButton, Button).PerformClick()

    ''' <summary>Types the answer into an input box and confirms it.</summary>
    Function Type(answer As String) As Action(Of Form)
        Return Sub(d)
                   AllControls(d).OfType(Of TextBox)().First().Text = answer
                   Accept(d)
               End Sub
    End Function

    Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Handles the window's messages for a while, as the program's message loop would.</summary>
    Sub Pump(milliseconds As Integer)
        Dim stopAt = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>A path in a new empty folder of its own.</summary>
    Function NewPath(name As String) As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function

    ''' <summary>
    ''' The step at which the Mandelbrot iteration from x + yi escapes (squared modulus above 2),
    ''' or 256 if it does not within 256 steps.
    ''' </summary>
    Function EscapeStep(x As Double, y As Double) As Integer
        Dim a = x, b = y
        For n = 0 To 255
            Dim previous = a
            a = a * a - b * b + x
            b = 2 * previous * b + y
            If a * a + b * b > 2 Then Return n
        Next
        Return 256
    End Function

    ''' <summary>Checks that "x;y" is a point that calc_point accepts: '.' decimals, inside the
    ''' window, escaping after more than 200 and fewer than 255 steps.</summary>
    Sub AssertAdmissible(point As String)
        Dim xy = point.Split(";"c)
        Assert.DoesNotContain(",", point)
        Dim x = Double.Parse(xy(0), Globalization.CultureInfo.InvariantCulture)
        Dim y = Double.Parse(xy(1), Globalization.CultureInfo.InvariantCulture)
        Assert.InRange(x, -1.75, 1.7499999)
        Assert.InRange(y, -1.75, 1.7499999)
        Assert.InRange(EscapeStep(x, y), 201, 254)
    End Sub
End Module
