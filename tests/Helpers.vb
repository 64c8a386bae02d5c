<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh copy of stubs/registry as Mono's registry, stubs/ first on PATH
''' and a fresh working folder where the stubs leave their records, all set once before the first
''' registry call; and a way to answer the windows that the program opens.
''' </summary>
Module Helpers

    Private ReadOnly Work As String = Prepare()

    Private Function Prepare() As String
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim work = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim from = Path.Combine(root, "stubs", "registry")
        For Each file In Directory.GetFiles(from, "*", SearchOption.AllDirectories)
            Dim target = Path.Combine(work, "registry", file.Substring(from.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.Copy(file, target)
        Next
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(work, "registry"))
        Environment.SetEnvironmentVariable("PATH", Path.Combine(root, "stubs") & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.CurrentDirectory = work
        Return work
    End Function

    ''' <summary>The key that Form1 reads and 実行 writes, opened writable.</summary>
    Function Layout() As RegistryKey
        Return RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64).CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")
    End Function

    ''' <summary>A new Form1, shown as the program shows it, which runs Form1_Load.</summary>
    Function Open() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    ''' <summary>RadioButton1 to RadioButton10: for each key its 無効 button, then its 有効 one.</summary>
    Function Radios(form As Form1) As RadioButton()
        Return {form.RadioButton1, form.RadioButton2, form.RadioButton3, form.RadioButton4, form.RadioButton5,
                form.RadioButton6, form.RadioButton7, form.RadioButton8, form.RadioButton9, form.RadioButton10}
    End Function

    ''' <summary>For each radio button, its colour's name when it is checked, else "-".</summary>
    Function Shown(form As Form1) As String()
        Return Radios(form).Select(Function(r) If(r.Checked, r.ForeColor.Name, "-")).ToArray()
    End Function

    ''' <summary>What a stub recorded in the working folder, waiting a little for it to run.</summary>
    Function Record(name As String) As String
        Dim file = Path.Combine(Work, name)
        For i = 1 To 50
            If IO.File.Exists(file) Then Return IO.File.ReadAllText(file).Trim()
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs action; while it waits, each window that comes to the front is handed, in turn, to the
    ''' next reply (a reply may open another window, which the next reply then answers).
    ''' </summary>
    Sub Answer(action As Action, ParamArray replies As Action(Of Form)())
        Dim done = 0
        Dim handled = Front()
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim window = Front()
                    If window Is Nothing OrElse window Is handled OrElse done = replies.Length Then Return
                    handled = window
                    done += 1
                    ' Posted, not run in the tick: Mono fires no tick of a timer while it is busy in
                    ' one, and a reply may open a window that the next reply must answer.
                    Dim reply = replies(done - 1)
                    window.BeginInvoke(Sub() reply(window))
                End Sub
            timer.Start()
            action()
        End Using
        ' Takes up the quit message that Application.Exit leaves on this thread; the program would
        ' end there, but here it would end the next test's message box at once.
        Application.DoEvents()
    End Sub

    Private Function Front() As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>Clicks the window's button that bears this text (はい is Yes in Mono's message box).</summary>
    Sub Press(window As Form, text As String)
        window.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    Sub Yes(window As Form)
        Press(window, "Yes")
    End Sub

    Sub No(window As Form)
        Press(window, "No")
    End Sub

    Sub Ok(window As Form)
        Press(window, "OK")
    End Sub

    ''' <summary>Clicks a link label as a mouse click on its link does.</summary>
    Sub ClickLink(label As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(label, {New LinkLabelLinkClickedEventArgs(label.Links(0))})
    End Sub

End Module
