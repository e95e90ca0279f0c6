Imports System.IO

Public Class Form1
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim linez As New List(Of String) 'total lines in pltxt
        If System.IO.File.Exists(TextBox2.Text) Then 'check is file exists
            For Each line As String In File.ReadAllLines(TextBox2.Text) 'read every line
                linez.Add(line) 'add each line not adding would just create new pltxt
            Next
        End If
        Dim lineurl As String = FURI() 'format lines(get url var from furi func)
        If String.IsNullOrWhiteSpace(lineurl) Then Exit Sub 'if there is no actual url exit sub

        Dim linefname As String 'filename
        ' The list line is split on spaces, so a space in the filename would become an extra
        ' field; "my clip.mp4" is written as "my*clip.mp4".
        linefname = TextBox3.Text.Replace(" ", "*") 'replace space with *
        If RadioButton4.Checked = True Then linefname = "NONEED"
        'if thumbnail option is selected then filename can be empty coz we never need one
        If String.IsNullOrWhiteSpace(linefname) Then
            If MsgBox("Need Filename Set To ""Default""", MsgBoxStyle.Question + vbYesNo) = MsgBoxResult.Yes Then
                linefname = "Default" 'name it default so the user isnt pissed coz a move and rename happen
            Else : Exit Sub
            End If
        End If
        If RadioButton3.Checked = True Then 'is it a internet file
            'drop the extension of the filename and add (%s) b4 the extension
            Dim lnef As String = Path.GetFileNameWithoutExtension(linefname)
            Dim lext As String = "" 'ext is blank by default
            If Path.HasExtension(linefname) Then lext = Path.GetExtension(linefname) 'add ext if you got it
            ' "clip.mp4" becomes "clip(%s).mp4", and "clip" becomes "clip(%s)".
            linefname = lnef & "(%s)" & lext 'rebuild the filename for having a (%s) identifier
        End If
        ' Thumbnail ("tn") is the fallback when none of the first three is checked. Example line:
        ' "vi <id> my*clip.mp4".
        linez.Add(IIf(RadioButton1.Checked = True, "vi ", IIf(RadioButton2.Checked = True, "pl ", IIf(RadioButton3.Checked = True, "dl ", "tn "))) & lineurl & " " & linefname) 'add line to lines called linez

        ' StreamWriter replaces the whole file, which is why the old lines were read into linez
        ' first and are written back ahead of the new one.
        Dim outputStream As New StreamWriter(TextBox2.Text) 'create new instance of streamwriter
        outputStream.NewLine = ControlChars.Lf 'fix newline(write lf instead of crlf)
        For Each line As String In linez 'put each line back into the pltxt for writting
            outputStream.WriteLine(line)
        Next
        outputStream.Flush() 'write and empty buffer
        outputStream.Close() 'close file after
        ' The URL is cleared only after a write; the filename and list path stay for the next
        ' entry.
        TextBox1.Text = "" ' should empty textbox1 after writing the file
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim WhoWantsAPLTXT As New SaveFileDialog 'create an instance of save file dialog
        WhoWantsAPLTXT.Filter = "TEXT|*.txt" 'add the filter for only text files
        If WhoWantsAPLTXT.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'show save file dialog
            TextBox2.Text = WhoWantsAPLTXT.FileName 'bring in the filename of the save dialog if the user didnt cancel
        End If
    End Sub

    Function FURI() As String 'get the id (or the plain url) for the selected type
        ' Video and thumbnail both take the video ID, playlist takes the list ID, and internet
        ' file keeps the raw text. IIf evaluates every argument, so SURL and PURL both run on each
        ' call.
        Return IIf(RadioButton1.Checked = True Or RadioButton4.Checked = True, SURL(TextBox1.Text), IIf(RadioButton2.Checked = True, PURL(TextBox1.Text), TextBox1.Text))
    End Function
    Public Function PURL(ByVal url As String) As String
        'check each playlist url format
        Dim TEMP As String = System.Text.RegularExpressions.Regex.Match(url, "youtube\..+?/playlist.*?list=(.*?)(?:&|/|$)").Groups(1).Value
        ' A blank result from every pattern returns "", which makes Button1 stop before writing.
        If Not String.IsNullOrWhiteSpace(TEMP) Then Return TEMP
        TEMP = System.Text.RegularExpressions.Regex.Match(url, "youtube\..+?/watch.*?list=(.*?)(?:&|/|$)").Groups(1).Value
        If Not String.IsNullOrWhiteSpace(TEMP) Then Return TEMP
        TEMP = System.Text.RegularExpressions.Regex.Match(url, "youtu\.be/.*?/.*?list=(.*?)(?:&|/|$)").Groups(1).Value
        If Not String.IsNullOrWhiteSpace(TEMP) Then Return TEMP
        TEMP = System.Text.RegularExpressions.Regex.Match(url, "youtube\..+?/embed/.*?/.*?list=(.*?)(?:&|/|$)").Groups(1).Value
        If Not String.IsNullOrWhiteSpace(TEMP) Then Return TEMP

        'else return blank
        Return ""
    End Function
    Public Function SURL(ByVal URL As String) As String
        ' Patterns are tried in order and the first non-blank ID wins. The capture stops at ?, &,
        ' / or the end, so "youtu.be/ID?t=5" gives "ID".
        Dim TEMP As String = System.Text.RegularExpressions.Regex.Match(URL, "youtu\.be/(.*?)(?:\?|&|/|$)").Groups(1).Value
        If Not String.IsNullOrWhiteSpace(TEMP) Then Return TEMP
        TEMP = System.Text.RegularExpressions.Regex.Match(URL, "youtube\..+?/embed/(.*?)(?:\?|&|/|$)").Groups(1).Value
        If Not String.IsNullOrWhiteSpace(TEMP) Then Return TEMP
        TEMP = System.Text.RegularExpressions.Regex.Match(URL, "youtube\..+?/watch.*?v=(.*?)(?:&|/|$)").Groups(1).Value
        If Not String.IsNullOrWhiteSpace(TEMP) Then Return TEMP

        Return ""
    End Function

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
