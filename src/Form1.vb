Public Class Form1


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        'get the strings from the textboxes
        'if empty -> absent

        Dim str1 As String = TextBox1.Text
        Dim str2 As String = TextBox2.Text
        Dim str3 As String = TextBox3.Text
        Dim str4 As String = TextBox4.Text
        Dim str5 As String = TextBox5.Text
        Dim str6 As String = TextBox6.Text

        Dim renamed As Integer = 0
        Dim res As DialogResult = FolderBrowserDialog1.ShowDialog()

        If res = Windows.Forms.DialogResult.Cancel Then
            Return
        End If

        Dim Root As String = FolderBrowserDialog1.SelectedPath

        ' Only files directly in the folder are listed; subfolders are not searched.
        Dim allfiles = My.Computer.FileSystem.GetFiles(Root)

        For Each fn As String In allfiles

            Dim lastSlash As Integer = fn.LastIndexOf(IO.Path.DirectorySeparatorChar)

            ' The directory part keeps its trailing separator, so filePath + filename rebuilds a
            ' full path.
            Dim filePath As String = fn.Substring(0, lastSlash + 1)
            Dim filename As String = fn.Substring(lastSlash + 1)

            ' Each removal works on the previous result, so box order matters; an empty box
            ' matches at index 0 and removes nothing.
            filename = RemoveFirstMatch(filename, str1)
            filename = RemoveFirstMatch(filename, str2)
            filename = RemoveFirstMatch(filename, str3)
            filename = RemoveFirstMatch(filename, str4)
            filename = RemoveFirstMatch(filename, str5)
            filename = RemoveFirstMatch(filename, str6)

            ' Only one leading space is dropped.
            If CheckBox1.Checked And filename.StartsWith(" ") Then
                filename = filename.Substring(1)
            End If

            Try
                If Not fn.Equals(filePath + filename) Then
                    ' If the move throws, for example because the target name exists, the file is
                    ' skipped silently and not counted.
                    My.Computer.FileSystem.MoveFile(fn, filePath + filename)
                    renamed = renamed + 1
                End If

            Catch ex As Exception

            End Try


        Next

        Dim msg As String = "Lavroro completato! " & renamed & " file rinominati!"

        MsgBox(msg)

    End Sub

    Private Function RemoveFirstMatch(ByVal filename As String, ByVal subStr As String) As String
        If Not subStr Is Nothing Then
            ' For example, "a-b-c" with "-" gives index 1, posAfter 2, and "a" + "b-c" = "ab-c".
            Dim startIndex As Integer = filename.IndexOf(subStr)

            ' If substring exists...
            If startIndex <> -1 Then

                ' Store the position just after the substring...
                Dim posAfter As Integer = startIndex + subStr.Length


                ' Remove the substring...
                Return filename.Substring(0, startIndex) + filename.Substring(posAfter)
            End If

        End If

        Return filename

    End Function

    Public Sub Form1Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
             Handles Me.Load

        Me.Text = String.Format("{0} - Version {1} {2}", Me.Text, My.Application.Info.Version, My.Application.Info.Copyright)

    End Sub
End Class
