''' <summary>
''' Main window: the format list calls Module1's To* sub for that format, the quality list picks
''' one of its presets, and Convert runs ffmpeg on the input file.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Set to 1 by myinitializeV on every refill; the lists then get their default entry once and
    ''' it goes back to 0, so a refill is never taken for the user's choice.
    ''' </summary>
    Public first As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox2.SelectedItem = "DIVX"
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Select Case ComboBox2.Text
            Case "MP4" : ToMP4()
            Case "3GP" : To3GP()
            Case "WMV" : ToWMV()
            Case "FLV" : ToFLV()
            Case "MPEG" : ToMPEG()
            Case "DIVX" : ToDIVX()
            Case "MKV" : ToMKV()
            Case "VOB" : ToVOB()
            Case "MOV" : ToMOV()
        End Select
        If first = 1 Then
            ComboBox1.SelectedIndex = 0
            For Each list As ComboBox In New ComboBox() {Form2.ComboBox1, Form2.ComboBox2, Form2.ComboBox3, Form2.ComboBox4, Form2.ComboBox5}
                list.SelectedIndex = 0
            Next
            first = 0
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "Custom..." Then Form2.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then TextBox1.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim preset As String = ""
        Select Case ComboBox1.Text
            Case "Very High" : preset = qVeryHigh
            Case "High" : preset = qHigh
            Case "Medium" : preset = qMedium
            Case "Low" : preset = qLow
            Case "Very Low" : preset = qVeryLow
            Case "Custom..." : preset = "-b " & Form2.ComboBox1.Text & "k -r " & Form2.ComboBox2.Text & " -s " & Form2.ComboBox3.Text & _
                " -aspect " & Form2.ComboBox4.Text & " -ab " & Form2.ComboBox5.Text & "k"
        End Select
        Dim output As String = IO.Path.ChangeExtension(TextBox1.Text, ToFormat)
        Dim start As New ProcessStartInfo("ffmpeg", "-y -i """ & TextBox1.Text & """ " & addquality & preset & " """ & output & """")
        start.UseShellExecute = False
        Dim ffmpeg As Process = Process.Start(start)
        ffmpeg.WaitForExit()
        If ffmpeg.ExitCode = 0 Then
            Label1.Text = "Converted: " & output
        Else
            Label1.Text = "Failed: ffmpeg exit code " & ffmpeg.ExitCode
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form5.ShowDialog()
    End Sub
End Class
