''' <summary>
''' Checks that each image and sound resource in My.Resources can be read as the type its array
''' declares, with bitmaps having a width and sounds being longer than 44 bytes.
''' </summary>
Public Class ResourcesTests

    <Fact>
    Public Sub EveryResourceReturnsItsObject()
        Dim bitmaps() As Bitmap = {My.Resources.black_key, My.Resources.wite_key}
        Assert.All(bitmaps, Sub(b) Assert.True(b.Width > 0))
        ' Every other sound resource reads as a stream, which Play casts directly.
        Dim streams() As IO.UnmanagedMemoryStream = {
            My.Resources.chimes, My.Resources.chord, My.Resources.click, My.Resources.notify, My.Resources.tada,
            My.Resources.Windows_Battery_Low, My.Resources.Windows_Critical_Stop, My.Resources.Windows_Error,
            My.Resources.Windows_Exclamation, My.Resources.Windows_Hardware_Insert, My.Resources.Windows_Hardware_Remove,
            My.Resources.Windows_Logoff_Sound, My.Resources.Windows_Logon_Sound, My.Resources.Windows_Pop_up_Blocked,
            My.Resources.Windows_Recycle, My.Resources.Windows_Shutdown, My.Resources.Windows_Startup1,
            My.Resources.Windows_User_Account_Control}
        Assert.All(streams, Sub(s) Assert.True(s.Length > 44))
        ' These two are the byte-array sounds, which Piano plays through a MemoryStream.
        Dim bytes()() As Byte = {My.Resources.click_me_, My.Resources.Windows_Startup}
        Assert.All(bytes, Sub(b) Assert.True(b.Length > 44))
    End Sub
End Class
