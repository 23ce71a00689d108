' Follows a log file through a Tail object and shows it in a Windows Forms viewer, with a second
' tab listing only the lines that contain a filter string, each match highlighted. The form's Load
' event starts the capture, so FileName must be set before the form is shown. Each DataReceived
' chunk is stored in a shared field, and the append runs on the form's thread through Invoke.
Imports System.Threading

Public Class SPMLogViewer
    ''' <summary>
    ''' Passed to Tail as its buffer size; 100 * 1024 gives 102400.
    ''' </summary>
    Const BUFFERSIZE = 100 * 1024
    Private _filename As String = ""

    ''' <summary>
    ''' Written by the DataReceived handler and read by _updatelogviewer on the form's thread.
    ''' </summary>
    Private _text_to_append As String = ""

    Private _tail As Tail

    Public Property FileName()
        Get
            Return _filename
        End Get
        Set(ByVal value)
            _filename = CType(value, String)
        End Set
    End Property

    Private Sub SPMLogViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        barFilterProgress.Visible = False
        Me.btnFilter.Enabled = False
        StartTextCapture()
    End Sub


    Private Sub StartTextCapture()

        ' A previous Tail is only dropped here, not stopped, and its handler stays attached.
        If _tail IsNot Nothing Then
            _tail = Nothing
        End If
        Me._tail = New Tail(CType(Me.FileName, String), BUFFERSIZE)
        AddHandler Me._tail.DataReceived, AddressOf Me._tail_DataReceived
        Me._tail.Start()

    End Sub


    Private Sub _tail_DataReceived(ByVal _tailobject As Object, ByVal _newdata As String)
        Try
            _text_to_append = _newdata
            ' Invoke blocks until the append has run; any exception is swallowed and that chunk is
            ' lost.
            Me.Invoke(New _updatelogviewerdelegate(AddressOf _updatelogviewer))
        Catch ex As System.Exception

        End Try
    End Sub
    Private Delegate Sub _updatelogviewerdelegate()

    Private Sub _updatelogviewer()

        Me.txtLogViewer.AppendText(_text_to_append)
        Me.txtLogViewer.ScrollToCaret()

    End Sub

    Private Sub _populateFilteredViewer(ByVal _pattern As String)
        Dim _log_data As String
        Dim _log_lines() As String
        Dim _output As String
        Dim _counter As Integer
        Dim _position As Integer
        Dim _current_line As String

        _log_data = Me.txtLogViewer.Text
        _output = ""
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ' CRLF is turned into LF before lone CR, so "a\r\nb" splits into two lines rather than
        ' three with an empty one.
        _log_data = _log_data.Replace(vbCrLf, vbLf)
        _log_data = _log_data.Replace(vbCr, vbLf)
        _log_lines = Split(_log_data, vbLf)
        _counter = 0
        Me.barFilterProgress.ForeColor = Color.Blue
        Me.barFilterProgress.Value = 0
        Me.barFilterProgress.Visible = True

        For Each _current_line In _log_lines
            ' InStr is case-sensitive under the default Option Compare Binary and returns 0 when
            ' the line has no match.
            If InStr(_current_line, _pattern) > 0 Then
                _output &= _current_line & vbCrLf
            End If
            _counter += 1
            ' After 50 of 200 lines the bar shows 25.
            Me.barFilterProgress.Value = CInt(_counter / _log_lines.Length * 100)
        Next

        Me.txtFilteredViewer.Text = _output
        Me.barFilterProgress.Value = 0
        Me.barFilterProgress.ForeColor = Color.Red
        ' Clears highlights left by an earlier filter run.
        Me.txtFilteredViewer.SelectAll()
        Me.txtFilteredViewer.SelectionBackColor = Me.txtFilteredViewer.BackColor
        ' Find selects each match, so the next line colours exactly that text; it returns -1 when
        ' nothing is left.
        _position = Me.txtFilteredViewer.Find(_pattern, 0, Me.txtFilteredViewer.TextLength, RichTextBoxFinds.None)
        While _position >= 0


            Me.txtFilteredViewer.SelectionBackColor = Color.Yellow
            Me.barFilterProgress.Value = CInt(_position / Me.txtFilteredViewer.Text.Length * 100)
            ' The search resumes after the current match, so overlapping occurrences are not
            ' highlighted separately.
            _position = Me.txtFilteredViewer.Find(_pattern, _position + _pattern.Length, Me.txtFilteredViewer.TextLength, RichTextBoxFinds.None)

        End While

        Me.barFilterProgress.Visible = False
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Arrow

    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click

        _populateFilteredViewer(Me.txtLogFilter.Text)

    End Sub

    Private Sub btnCloseLogViewer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseLogViewer.Click
        _tail.Stop()
        Thread.Sleep(100)
        Me.Close()
    End Sub

    Private Sub txtLogFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLogFilter.TextChanged
        If Me.txtLogFilter.Text IsNot Nothing AndAlso Me.txtLogFilter.Text <> "" Then
            Me.btnFilter.Enabled = True
        Else
            Me.btnFilter.Enabled = False
        End If
    End Sub

    Private Sub tabLogViewer_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tabLogViewer.Selected
        ' The button is enabled only on the filtered tab, and only while the filter text is
        ' non-empty.
        If Me.tabLogViewer.SelectedTab.Name = "pageFilteredLogViewer" AndAlso Me.txtLogFilter.Text IsNot Nothing AndAlso Me.txtLogFilter.Text <> "" Then
            Me.btnFilter.Enabled = True
        Else
            Me.btnFilter.Enabled = False
        End If
    End Sub

End Class
