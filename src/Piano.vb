''' <summary>
''' Shows a fixed-size window of image buttons laid out as piano keys, one key for each entry of
''' Sounds, and plays that entry's sound when its key is clicked. The constructor walks Sounds in
''' order. It picks each key's colour from BlackInOctave by the key's place in the octave, and
''' places the key from a running count of white keys. Play turns the resource into a stream and
''' starts it without blocking.
''' </summary>
Public Class Piano
    Inherits Form

    'The sounds in the order of the keys, left to right.
    Private ReadOnly Sounds() As Func(Of Object) = {
        Function() My.Resources.chimes, Function() My.Resources.chord, Function() My.Resources.click,
        Function() My.Resources.click_me_, Function() My.Resources.notify, Function() My.Resources.tada,
        Function() My.Resources.Windows_Battery_Low, Function() My.Resources.Windows_Critical_Stop,
        Function() My.Resources.Windows_Error, Function() My.Resources.Windows_Exclamation,
        Function() My.Resources.Windows_Hardware_Insert, Function() My.Resources.Windows_Hardware_Remove,
        Function() My.Resources.Windows_Logoff_Sound, Function() My.Resources.Windows_Logon_Sound,
        Function() My.Resources.Windows_Pop_up_Blocked, Function() My.Resources.Windows_Recycle,
        Function() My.Resources.Windows_Shutdown, Function() My.Resources.Windows_Startup,
        Function() My.Resources.Windows_Startup1, Function() My.Resources.Windows_User_Account_Control}

    'One octave from C: which of its twelve keys are black.
    Private Shared ReadOnly BlackInOctave() As Boolean = {False, True, False, True, False, False, True, False, True, False, True, False}

    Public Sub New()
        Text = "Piano"
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        Dim white As Image = My.Resources.wite_key
        Dim black As Image = My.Resources.black_key
        ' Counts the white keys placed so far, which fixes each key's left edge; e.g. at i = 1
        ' (black) the count is 1, so that key starts at white.Width - black.Width \ 2 and is
        ' centred on the seam between keys 0 and 1.
        Dim whiteKeys As Integer = 0
        For i As Integer = 0 To Sounds.Length - 1
            ' Each pass gets a fresh local, so each handler keeps its own entry; the resource
            ' itself is fetched at every click, not here.
            Dim sound As Func(Of Object) = Sounds(i)
            Dim key As New Button With {.FlatStyle = FlatStyle.Flat, .TabStop = False}
            key.FlatAppearance.BorderSize = 0
            AddHandler key.Click, Sub() Play(sound())
            Controls.Add(key)
            ' The octave pattern repeats, so keys 12 to 19 reuse entries 0 to 7 and the twenty
            ' keys hold twelve white ones.
            If BlackInOctave(i Mod 12) Then
                key.BackgroundImage = black
                key.Bounds = New Rectangle(whiteKeys * white.Width - black.Width \ 2, 0, black.Width, black.Height)
                ' This raises the black key above the white keys it overlaps, including the next
                ' one, which is added later and so lies lower.
                key.BringToFront()
            Else
                key.BackgroundImage = white
                key.Bounds = New Rectangle(whiteKeys * white.Width, 0, white.Width, white.Height)
                whiteKeys += 1
            End If
        Next
        ' Black keys sit over white ones, so only white keys add width.
        ClientSize = New Size(whiteKeys * white.Width, white.Height)
    End Sub

    'Plays a sound of My.Resources in the background; a Byte() one is played from a stream of its bytes.
    Private Shared Sub Play(sound As Object)
        ' Any other resource type must already be a stream, or the cast below throws.
        If TypeOf sound Is Byte() Then sound = New IO.MemoryStream(CType(sound, Byte()))
        My.Computer.Audio.Play(CType(sound, IO.Stream), AudioPlayMode.Background)
    End Sub
End Class
