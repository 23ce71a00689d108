' Tail's own rules: where it starts reading, and a file that appears late or shrinks.
Public Class TailTests
    ''' <summary>
    ''' Ten bytes, so the twenty-byte file in the first test is larger than one buffer.
    ''' </summary>
    Private Const BUFFERSIZE = 10

    ''' <summary>
    ''' A random name that is never created, so each test starts with the file missing.
    ''' </summary>
    Private ReadOnly _path As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly _received As New Text.StringBuilder()
    Private ReadOnly _tail As New Tail(_path, BUFFERSIZE)

    Public Sub New()
        AddHandler _tail.DataReceived, AddressOf OnDataReceived
    End Sub

    Private Sub OnDataReceived(ByVal sender As Object, ByVal data As String)
        ' The handler runs on Tail's background thread while the test thread reads, so both sides
        ' lock the builder.
        SyncLock _received
            _received.Append(data)
        End SyncLock
    End Sub

    Private Function Received() As String
        SyncLock _received
            Return _received.ToString()
        End SyncLock
    End Function

    Private Function WaitFor(ByVal text As String) As String
        Dim deadline As Date = Now.AddSeconds(5)
        While Not Received().EndsWith(text) AndAlso Now < deadline
            Threading.Thread.Sleep(20)
        End While
        Return Received()
    End Function

    <Fact>
    Public Sub LargeFile_GivesOnlyItsLastBufferSizeBytes()
        ' Twenty bytes give a start of Max(0, 20 - 10) = 10, so only "abcdefghij" arrives.
        IO.File.WriteAllText(_path, "0123456789abcdefghij")
        _tail.Start()
        Assert.Equal("abcdefghij", WaitFor("abcdefghij"))
        _tail.Stop()
    End Sub

    <Fact>
    Public Sub MissingFile_IsPickedUpOnceCreated_AndShrunkFileIsReadFromItsStart()
        _tail.Start()
        ' Several polls pass with no file before it appears.
        Threading.Thread.Sleep(300)
        IO.File.WriteAllText(_path, "first")
        Assert.Equal("first", WaitFor("first"))
        ' "new" is 3 bytes, shorter than the read position of 5, so Tail reads from 0 and the
        ' total becomes "firstnew".
        IO.File.WriteAllText(_path, "new")
        Assert.Equal("firstnew", WaitFor("new"))
        _tail.Stop()
    End Sub

End Class
