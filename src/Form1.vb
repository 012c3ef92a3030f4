''' <summary>
''' Lists a chosen folder's audio files in a grid and plays them one at a time by sending MCI
''' command strings with mciSendString under the single alias aliasName. Handlers share state
''' through controls. Label6 holds the folder with a trailing separator, Label2 the file playing and
''' Label8 its row. An enabled Button2 marks the alias as open. Only play_row opens the alias, and
''' its play_start enables stop, pause and next/previous.
''' </summary>
Public Class Form1
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            list_folder(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    ' Lists the names of the folder's audio files, in name order.
    Public Sub list_folder(path As String)
        Dim files As New List(Of String)

        For Each file As String In IO.Directory.GetFiles(path)
            ' Lower-casing makes the match case-insensitive, so "SONG.MP3" is listed too; files
            ' with any other extension are skipped.
            Select Case IO.Path.GetExtension(file).ToLower()
                Case ".mp3", ".wav", ".mid", ".wma"
                    files.Add(IO.Path.GetFileName(file))
            End Select
        Next
        ' Grid rows follow this sorted order, so a row index is what Button4 and Button5 step
        ' through.
        files.Sort()

        ' The trailing separator lets play_row build the full path by appending the file name.
        Label6.Text = path & IO.Path.DirectorySeparatorChar
        DataGridView1.Rows.Clear()
        For Each file As String In files
            DataGridView1.Rows.Add(file)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGridView1.CurrentCell Is Nothing Then
            Return
        End If

        play_row(DataGridView1.CurrentCell.RowIndex)
    End Sub

    Private Sub play_row(row As Integer)
        Dim sCmd As String
        Dim filename As String = DataGridView1.Rows(row).Cells(0).Value

        ' The alias is still open here, so it is stopped and closed first, since opening an alias
        ' that is already in use fails.
        If Button2.Enabled Then
            sCmd = "stop " & aliasName
            mciSendString(sCmd, Nothing, 0, IntPtr.Zero)

            sCmd = "close " & aliasName
            mciSendString(sCmd, Nothing, 0, IntPtr.Zero)
        End If

        ' The quotes keep a path or name containing spaces together as one argument.
        sCmd = "open """ & Label6.Text & filename & """ alias " & aliasName
        ' A nonzero return is an MCI error, such as a file deleted after listing; the labels and
        ' buttons are then left as they were.
        If mciSendString(sCmd, Nothing, 0, IntPtr.Zero) Then
            Return
        End If

        sCmd = "play " & aliasName
        mciSendString(sCmd, Nothing, 0, IntPtr.Zero)

        Label2.Text = filename
        ' The row is kept as text, and Button4_Click adds to it numerically.
        Label8.Text = row
        play_start()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim sCmd As String

        sCmd = "stop " & aliasName
        mciSendString(sCmd, Nothing, 0, IntPtr.Zero)

        sCmd = "close " & aliasName
        mciSendString(sCmd, Nothing, 0, IntPtr.Zero)

        Button2.Enabled = False
        Button3.Enabled = False
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim sCmd As String
        Dim mode As New Text.StringBuilder(32)

        sCmd = "status " & aliasName & " mode"
        mciSendString(sCmd, mode, mode.Capacity, IntPtr.Zero)

        ' Only the reply "paused" resumes; any other reply, including an empty buffer, pauses.
        If mode.ToString() = "paused" Then
            sCmd = "resume " & aliasName
        Else
            sCmd = "pause " & aliasName
        End If
        mciSendString(sCmd, Nothing, 0, IntPtr.Zero)
    End Sub

    ' Button4 plays the previous row and Button5 the next, when that row is in the list.
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click, Button5.Click
        Dim row As Integer = Label8.Text + If(sender Is Button4, -1, 1)

        ' With Label8 at "0", Button4 gives -1 and nothing plays; with two rows, "1" plus Button5
        ' gives 2 and is ignored too.
        If row >= 0 AndAlso row < DataGridView1.RowCount Then
            play_row(row)
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Form2.Show()
    End Sub

    ' Sets the window to the state of a track playing.
    Public Sub play_start()
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
    End Sub
End Class
