''' <summary>
''' Converts the text in TextBox1 between plain text and Base64 (through UTF-8 bytes) in place, and
''' loads it from or saves it to a file. Encode and decode both overwrite the box, so each click
''' works on the previous result, and repeated encodes stack. Each handler catches any exception and
''' shows its message. Both file dialogs start in the desktop folder held in ddir.
''' </summary>
Public Class Form1
    Dim ddir As String = Environ("userprofile") & "\Desktop"
    Private Sub ReactorButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReactorButton1.Click
        Try
            Dim encoding As New System.Text.UTF8Encoding 'new utf8 encoding

            Dim data As Byte() = encoding.GetBytes(TextBox1.Text) 'text to byte
            TextBox1.Text = Convert.ToBase64String(data) 'return
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ReactorButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReactorButton2.Click
        Try
            Dim encoding As New System.Text.UTF8Encoding 'new utf8 encoding

            ' Invalid Base64, such as "abc" whose length is not a multiple of four, throws a
            ' FormatException, so the box keeps its text.
            Dim data As Byte() = Convert.FromBase64String(TextBox1.Text) 'text to byte
            ' With the default constructor, bytes that are not valid UTF-8 become replacement
            ' characters instead of throwing.
            TextBox1.Text = encoding.GetString(data) 'decode & return
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    Private Sub ReactorButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReactorButton3.Click
        Try
            OpenFileDialog1.InitialDirectory = ddir
            OpenFileDialog1.Title = "Open File"
            ' Cancelling leaves the box unchanged.
            If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            TextBox1.Text = IO.File.ReadAllText(OpenFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ReactorButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReactorButton4.Click
        Try
            SaveFileDialog1.Title = "Save To..."
            SaveFileDialog1.InitialDirectory = ddir
            If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            ' Replaces any existing file and writes UTF-8 without a byte order mark.
            Dim sw As New IO.StreamWriter(SaveFileDialog1.FileName)
            sw.Write(TextBox1.Text)
            sw.Close()
            MsgBox("File Saved")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
