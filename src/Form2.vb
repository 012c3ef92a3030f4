''' <summary>
''' Lists the file names from Form1's grid and plays a double-clicked one through MCI, reporting it
''' back to Form1. Load copies column 0 row by row; double-click reopens the shared alias on
''' Label6's path plus the name, then plays it.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = Form1.Location
        Dim i As Integer
        For i = 0 To Form1.DataGridView1.RowCount - 1
            DataGridView1.Rows.Add()
            DataGridView1.Rows(i).Cells(0).Value = Form1.DataGridView1.Rows(i).Cells(0).Value
        Next
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Dim sCmd As String
        Dim row As Integer
        Dim filename As String

        If DataGridView1.CurrentCell Is Nothing Then
            Return
        End If

        row = DataGridView1.CurrentCell.RowIndex
        filename = DataGridView1.Rows(row).Cells(0).Value

        ' An enabled Button2 is taken to mean the alias is already open, so it is stopped and
        ' closed before being reopened.
        If Form1.Button2.Enabled Then
            sCmd = "stop " & aliasName
            mciSendString(sCmd, Nothing, 0, IntPtr.Zero)

            sCmd = "close " & aliasName
            mciSendString(sCmd, Nothing, 0, IntPtr.Zero)
        End If

        sCmd = "open """ & Form1.Label6.Text & filename & """ alias " & aliasName
        ' A nonzero MCI error code ends the handler before play, leaving Form1's labels unchanged.
        If mciSendString(sCmd, Nothing, 0, IntPtr.Zero) Then
            Return
        End If

        sCmd = "play " & aliasName
        mciSendString(sCmd, Nothing, 0, IntPtr.Zero)

        Form1.Label2.Text = filename
        Form1.Label8.Text = row
        Form1.play_start()

    End Sub
End Class
