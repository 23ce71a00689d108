''' <summary>
''' Follows a log file that another program keeps writing, as tail -f does: first the last
''' bufferSize bytes, then every piece appended since, in pieces of at most bufferSize.
''' </summary>
Public Class Tail
    Private Const POLLINTERVAL = 100
    Private ReadOnly _filename As String
    Private ReadOnly _buffersize As Integer
    Private _running As Boolean

    Public Event DataReceived(ByVal sender As Object, ByVal data As String)

    Public Sub New(ByVal fileName As String, ByVal bufferSize As Integer)
        _filename = fileName
        _buffersize = bufferSize
    End Sub

    Public Sub Start()
        _running = True
        ' A window closed by its title bar doesn't wait for this thread.
        Dim _thread As New Threading.Thread(AddressOf _follow) With {.IsBackground = True}
        _thread.Start()
    End Sub

    Public Sub [Stop]()
        _running = False
    End Sub

    Private Sub _follow()
        Dim _buffer(_buffersize - 1) As Byte
        Dim _chars(_buffersize) As Char
        Dim _decoder As Text.Decoder = Text.Encoding.Default.GetDecoder()
        ' -1 until the file is first read.
        Dim _position As Long = -1
        Dim _count As Integer

        While _running
            ' Waiting before the first read lets the form finish loading before text arrives.
            Threading.Thread.Sleep(POLLINTERVAL)
            If Not IO.File.Exists(_filename) Then Continue While
            Try
                Using _stream As New IO.FileStream(_filename, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite Or IO.FileShare.Delete)
                    If _position < 0 Then
                        _position = Math.Max(0, _stream.Length - _buffersize)
                    ElseIf _stream.Length < _position Then
                        ' Truncated or rotated: read the new file from its start.
                        _position = 0
                    End If
                    _stream.Position = _position
                    _count = _stream.Read(_buffer, 0, _buffersize)
                    While _count > 0 AndAlso _running
                        _position += _count
                        RaiseEvent DataReceived(Me, New String(_chars, 0, _decoder.GetChars(_buffer, 0, _count, _chars, 0)))
                        _count = _stream.Read(_buffer, 0, _buffersize)
                    End While
                End Using
            Catch ex As IO.IOException
                ' Deleted or locked between polls: try again at the next one.
            End Try
        End While
    End Sub
End Class
