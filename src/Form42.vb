''' <summary>
''' Backs an always-on-top option window whose controls are laid out in the designer half of the
''' class. Output lines from a System.Diagnostics.Process arrive in the two DataReceived handlers
''' and are raised again as ReadStdOutput and ReadErrOutput, so listeners get each line without
''' holding the process. Form42_ReadErrOutput passes one such error line on to ParseOutput. Two text
''' helpers test for or pull out ASCII digits, and a pair of click handlers shows or hides the help
''' link together with Label18.
''' </summary>
Public Class Form42
    Dim C8K As String
    Dim bg1 As Boolean
    Private c1_name As String
    Private running As Integer
    Private iswork As Boolean
    Private img_path As String
    Private path1 As String
    Public _mainForm As 安卓投屏
    Private _outputLines As List(Of String)
    Private _lastLine As String
    Private work_flag As Boolean 'cmd指令是否可输入
    Public 多控列表 As New List(Of String)
    Public _isMultiControl As Boolean = False
    Private _deviceName As String

    ''' <summary>
    ''' Only the first character is checked for a digit, and the rest only counts toward the
    ''' four-character limit. So "12ab" gives True, while "12345" and "a1" give False. An empty
    ''' string throws at c(0) instead of returning False.
    ''' </summary>
    Private Function IsShortNumber(ByVal c As String) As Boolean

        Dim code = AscW(c(0))
        If code < 48 OrElse code > 57 OrElse c.Length > 4 Then
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Keeps ASCII 0 to 9 in their original order and drops everything else, so "v1.2.3" gives
    ''' "123". Input with no digits, or an empty string, gives "". Full-width digits fall outside 48
    ''' to 57 and are dropped too.
    ''' </summary>
    Private Function ExtractDigits(ByVal c As String) As String
        Dim s = ""
        For Each ch In c

            Dim code = AscW(ch)
            If code >= 48 AndAlso code <= 57 Then
                s += ch
            End If

        Next

        Return s
    End Function

    Public Event ReadStdOutput As DelReadStdOutput
    '实时获取cmd输出

    Public Event ReadErrOutput As DelReadErrOutput
    '实时获取cmd错误输出

    Private Sub WriteStdin(ByVal c As String, ByVal e As String)
    End Sub

    ''' <summary>
    ''' DataReceived is raised off the UI thread, so ReadStdOutput handlers must marshal before
    ''' touching controls. When the stream closes, e.Data is Nothing, and that Nothing is passed on
    ''' as a final line.
    ''' </summary>
    Private Sub Process_OutputDataReceived(ByVal c As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs)
        RaiseEvent ReadStdOutput(e.Data)
    End Sub

    Private Sub Process_ErrDataReceived(ByVal c As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs)
        RaiseEvent ReadErrOutput(e.Data)
    End Sub
    Private Sub CmdIO(ByVal c As String)
    End Sub
    Private Sub Form42_ReadErrOutput(ByVal c As String)
        ParseOutput(c)
    End Sub
    Private Sub SetTitle_Click(ByVal c As Object, ByVal e As EventArgs)
        ' "title" is the cmd command that renames the console window, here to ADF.
        CmdIO("title ADF")
    End Sub
    Private Sub Refresh_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
    Private Sub ParseOutput(ByVal c As String)

    End Sub
    Private Sub ShowOutputData(ByVal c As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs)
        ' VB compares a String with Nothing as if it were "", so both the closing Nothing and
        ' blank lines are skipped and never shown.
        If e.Data <> Nothing Then
            MessageBox.Show(e.Data)
        End If
    End Sub
    Private Function FormatOutput(ByVal c As String) As String
        Return ""
    End Function
    Private Sub InitializeProcess()
    End Sub
    Private Function IsValidOutput(ByVal c As String) As Boolean
        Return True
    End Function
    Private Sub AppendLog(ByVal c As String)
    End Sub

    Private Sub Option_SelectedIndexChanged(ByVal c As Object, ByVal e As EventArgs)

    End Sub
    Private Sub Apply_Click(ByVal c As Object, ByVal e As EventArgs)


    End Sub
    Private Sub Confirm_Click(ByVal c As Object, ByVal e As EventArgs)


    End Sub
    Private Sub ShowSelected_Click(ByVal c As Object, ByVal e As EventArgs)

    End Sub

    Private Sub SetStatus(ByVal c As String)

    End Sub

    Private Sub SetHint(ByVal c As String)

    End Sub
    Private Sub Load_Click(ByVal c As Object, ByVal e As EventArgs)


    End Sub
    Private Sub Save_Click(ByVal c As Object, ByVal e As EventArgs)

    End Sub
    Private Sub ShowLink_Click(ByVal c As Object, ByVal e As EventArgs)
        ' LinkLabel1 and Label18 are shown and hidden as a pair, and HideLink_Click reverses
        ' exactly these two settings.
        LinkLabel1.Visible = True
        Label18.Visible = True

    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal c As Object, ByVal e As LinkLabelLinkClickedEventArgs)
    End Sub
    Private Sub HideLink_Click(ByVal c As Object, ByVal e As EventArgs)
        Label18.Visible = False
        LinkLabel1.Visible = False
    End Sub
    Private Sub Export_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
    Private Sub Import_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
    Private Sub Arrange_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
    Private Sub Style_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
    Private Sub Form42_FormClosing(ByVal c As Object, ByVal e As FormClosingEventArgs)
    End Sub

    Private Sub Reset_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub

    Public Function IsExistsItem(ByVal text As String) As Boolean
        Return True
    End Function
    Public Function IsExistsItem1(ByVal text As String) As Boolean

        Return True

    End Function

    Private Sub TogglePreview_Click(ByVal c As Object, ByVal e As EventArgs)

    End Sub
    Private Sub Capture_Click(ByVal c As Object, ByVal e As EventArgs)

    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal c As Object, ByVal e As LinkLabelLinkClickedEventArgs)
    End Sub
    Private Sub Theme_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
    Private Sub Filter_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
    Private Sub ShowPointer_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
    Private Sub HidePointer_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
    Private Sub Close_Click(ByVal c As Object, ByVal e As EventArgs)
    End Sub
End Class

''' <summary>
''' Carries one line of a process's standard output, or of its error output, to Form42's listeners.
''' </summary>
Public Delegate Sub DelReadStdOutput(ByVal result As String)
Public Delegate Sub DelReadErrOutput(ByVal result As String)
