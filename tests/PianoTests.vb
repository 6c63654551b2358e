''' <summary>
''' Exercises Piano through its window. One test runs the program's entry point while a second
''' thread closes the window, one reads the key layout back from the buttons, and one clicks keys
''' and measures the audio each click produces. KeysOf supplies the keys in left-to-right order,
''' which the layout and click tests index by sound position.
''' </summary>
Public Class PianoTests

    ''' <summary>
    ''' A black key's left edge lies between those of its two white neighbours as long as half a
    ''' black key is narrower than a white one, so this order matches Sounds.
    ''' </summary>
    Private Shared Function KeysOf(piano As Piano) As Button()
        Return piano.Controls.OfType(Of Button)().OrderBy(Function(key) key.Left).ToArray()
    End Function

    <Fact>
    Public Sub StartOpensThePianoAndClosingItEndsTheProgram()
        Dim opened As Form = Nothing
        Dim closer As New Threading.Thread(
            Sub()
                ' Polls every 100 ms until the program has opened its Piano; Close must then run
                ' on the form's own thread, hence Invoke.
                While opened Is Nothing
                    Threading.Thread.Sleep(100)
                    opened = Application.OpenForms.OfType(Of Piano)().FirstOrDefault()
                End While
                opened.Invoke(Sub() opened.Close())
            End Sub)
        closer.IsBackground = True
        closer.Start()
        ' Blocks until the program's message loop ends, which the closer thread causes.
        GetType(Piano).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Assert.True(closer.Join(10000))
        Assert.True(opened.IsDisposed)
        Assert.Equal(0, Environment.ExitCode)
    End Sub

    <Fact>
    Public Sub WindowShowsTwentyKeysLikeAPiano()
        Dim white As Bitmap = My.Resources.wite_key, black As Bitmap = My.Resources.black_key
        Using piano As New Piano()
            piano.Show()
            Dim keys() As Button = KeysOf(piano)
            Assert.Equal("Piano", piano.Text)
            Dim pattern As String = ""
            For i = 0 To keys.Length - 1
                Dim image As Bitmap = keys(i).BackgroundImage
                ' A key counts as black when the middle pixel of its image's second row matches
                ' the black image's.
                Dim isBlack As Boolean = image.GetPixel(image.Width \ 2, 1) = black.GetPixel(black.Width \ 2, 1)
                pattern &= If(isBlack, "b", "w")
                Assert.Equal(If(isBlack, black.Size, white.Size), keys(i).Size)
                If isBlack Then
                    ' Both neighbours exist here, since the pattern starts and ends white; the key
                    ' must straddle their seam and lie above both in z-order.
                    Assert.Equal(keys(i - 1).Right, keys(i + 1).Left)
                    Assert.Equal(keys(i - 1).Right, keys(i).Left + keys(i).Width \ 2)
                    Assert.True(piano.Controls.GetChildIndex(keys(i)) < piano.Controls.GetChildIndex(keys(i + 1)))
                    Assert.True(piano.Controls.GetChildIndex(keys(i)) < piano.Controls.GetChildIndex(keys(i - 1)))
                End If
            Next
            Assert.Equal("wbwbwwbwbwbwwbwbwwbw", pattern)
            Assert.Equal(New Size(keys.Last().Right, white.Height), piano.ClientSize)
        End Using
    End Sub

    <Fact>
    Public Sub ClickPlaysTheKeysOwnSoundEachTime()
        'ALSA's file plugin stands in for the sound card: each device that a sound opens writes a numbered file, all of it once closed.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "alsa"))
        ' Raw output writes only sample data, and the null slave drops the audio itself.
        IO.File.WriteAllText(IO.Path.Combine(dir, "alsa", "asoundrc"),
            "pcm.!default { type file; slave.pcm ""null""; file """ & dir & "/out""; format ""raw""; truncate false }")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir)
        Dim names() As String = ("chimes chord click click_me_ notify tada Windows_Battery_Low Windows_Critical_Stop Windows_Error " &
            "Windows_Exclamation Windows_Hardware_Insert Windows_Hardware_Remove Windows_Logoff_Sound Windows_Logon_Sound " &
            "Windows_Pop_up_Blocked Windows_Recycle Windows_Shutdown Windows_Startup Windows_Startup1 Windows_User_Account_Control").Split(" "c)
        'Every key in turn, then again the two whose sounds are byte arrays and a stream one.
        Dim clicks() As Integer = Enumerable.Range(0, 20).Concat({3, 17, 0}).ToArray()
        ' Length is looked up late-bound, so it works for byte arrays and streams alike; each
        ' expected file is the resource less 44 bytes.
        Dim expected() As Long = clicks.Select(Function(i) CLng(My.Resources.ResourceManager.GetObject(names(i)).Length) - 44).ToArray()
        Dim sizes() As Long = {}
        Using piano As New Piano()
            piano.Show()
            Dim keys() As Button = KeysOf(piano)
            'A click stops the sound before it, so each sound plays out on its pool thread before the next click.
            'A sound's device closes when the garbage collector takes its player, once the next click has replaced it.
            Dim idle, free, ports As Integer
            ' This takes a baseline of free pool threads; the wait below treats a return to it as
            ' no sound still playing.
            Threading.ThreadPool.GetAvailableThreads(idle, ports)
            For n = 0 To clicks.Length
                ' The extra last pass clicks the final key again only to replace and close the
                ' previous player; e.g. with 23 clicks, pass 23 completes file 22, and its own
                ' file is dropped by Take.
                keys(clicks(Math.Min(n, clicks.Length - 1))).PerformClick()
                Dim t As Date = Date.Now
                Do
                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                    sizes = IO.Directory.GetFiles(dir).OrderBy(Function(f) f).Select(Function(f) New IO.FileInfo(f).Length).ToArray()
                    Threading.ThreadPool.GetAvailableThreads(free, ports)
                Loop Until sizes.Length > n AndAlso free = idle AndAlso (n = 0 OrElse sizes(n - 1) = expected(n - 1)) OrElse Date.Now - t > TimeSpan.FromSeconds(5)
            Next
            Assert.Equal(expected, sizes.Take(clicks.Length))
        End Using
    End Sub
End Class
