''' <summary>
''' What the tests share: the main window as the program opens it, answers to the modal windows the
''' program opens, and a message pump for its timers.
''' </summary>
Friend Module Helpers
    Private ReadOnly Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>
    ''' A shown main window with the settings files and the count back at their defaults through the
    ''' program's own File > Reset; the register notice is left to the start test.
    ''' </summary>
    Function NewMain() As Form1
        NumCards = 0 ' so the designer's 1 Deck choice is taken, as at a real start
        Dim f As New Form1
        f.Show()
        f.StartupTimer.Enabled = False
        Answer(AddressOf f.mnu_File_Reset.PerformClick)
        Return f
    End Function

    ''' <summary>
    ''' Runs act while a timer answers each modal window it opens: a message box is recorded as
    ''' "caption|text" and closed, any other form is recorded by name and handed to onForm, or closed.
    ''' Windows already open when it starts are left to the caller.
    ''' </summary>
    Function Answer(act As Action, Optional onForm As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String), open As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim done As New HashSet(Of Form)(open)
        Dim t As New Timer With {.Interval = 20}
        AddHandler t.Tick, Sub()
                               For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not done.Contains(x)).ToList()
                                   done.Add(d)
                                   Dim text = d.GetType().GetField("msgbox_text", Hidden)
                                   If text IsNot Nothing Then
                                       seen.Add(d.Text & "|" & CStr(text.GetValue(d)))
                                       d.Close()
                                   Else
                                       seen.Add(d.Name)
                                       If onForm Is Nothing Then d.Close() Else onForm(d)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Dispose()
            ' Mono's finalizer of a dialog fails at exit when the window that owned it is gone.
            For Each d In done.Except(open)
                d.Owner = Nothing
            Next
        End Try
        Return seen
    End Function

    Sub WaitFor(done As Func(Of Boolean), Optional ms As Integer = 10000)
        Dim clock = Diagnostics.Stopwatch.StartNew()
        Do Until done() OrElse clock.ElapsedMilliseconds > ms
            Application.DoEvents()
            Threading.Thread.Sleep(2)
        Loop
    End Sub

    ''' <summary>A click on a control that has no PerformClick, through its own OnClick.</summary>
    Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(c, {EventArgs.Empty})
    End Sub

    Sub Press(b As Button, times As Integer)
        For pressed = 1 To times
            b.PerformClick()
        Next
    End Sub

    Function ReadData(name As String) As String
        Return File.ReadAllText(Path.Combine(CurDir(), "Data", name))
    End Function

    ''' <summary>The picture of frm_Cards that card number n must show.</summary>
    Function CardPicture(n As Integer) As Image
        Dim k = (n - 1) Mod 52
        Return CType(CardForm.Controls("pic_" & {"Spade", "Diamond", "Club", "Heart"}(k \ 13) & "_" & (k Mod 13 + 1)), PictureBox).Image
    End Function

    ''' <summary>
    ''' A small browser of the test's own: a script that appends its first argument to urls.txt beside it.
    ''' </summary>
    Function Recorder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "bccpsw-browser-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim script = Path.Combine(dir, "browser")
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & Path.Combine(dir, "urls.txt") & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Return script
    End Function

    ''' <summary>The addresses the recorder was started with, once there are count of them.</summary>
    Function Recorded(script As String, count As Integer) As String()
        Dim urls = Path.Combine(Path.GetDirectoryName(script), "urls.txt")
        WaitFor(Function() File.Exists(urls) AndAlso File.ReadAllLines(urls).Length >= count)
        Return If(File.Exists(urls), File.ReadAllLines(urls), {})
    End Function
End Module
