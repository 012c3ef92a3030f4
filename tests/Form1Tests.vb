' Drives the default instances of Form1 and Form2, as the program joins them, through the
' winmm stand-in in stubs/, on a folder holding two audio files and one other file.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The folder name contains spaces, so the tests also exercise the quoting in play_row's open
    ''' command; the random part keeps runs apart.
    ''' </summary>
    Private ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "a b " & IO.Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' This default instance is the one Form2 reaches, so Form2's list and double-click act on this
    ''' form.
    ''' </summary>
    Private ReadOnly main As Form1 = WindowsApplication1.My.MyProject.Forms.Form1

    Public Sub New()
        ' The files are written out of name order, with one non-audio file that list_folder must
        ' drop; their contents are empty because only the names matter.
        For Each name As String In {"b.wav", "a.mp3", "c.txt"}
            IO.File.WriteAllText(IO.Path.Combine(folder, name), "")
        Next
        main.Show()
        main.list_folder(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes any alias a test left open, so the next test's open on the same alias can
        ' succeed.
        mciSendString("close " & aliasName, Nothing, 0, IntPtr.Zero)
        WindowsApplication1.My.MyProject.Forms.Form2.Close()
        main.Close()
        IO.Directory.Delete(folder, True)
    End Sub

    Private Shared Function mode() As String
        Dim buffer As New Text.StringBuilder(32)
        mciSendString("status " & aliasName & " mode", buffer, buffer.Capacity, IntPtr.Zero)
        Return buffer.ToString()
    End Function

    Private Shared Function names(grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>
    ''' The current cell is set first because Button1 plays the row of DataGridView1.CurrentCell and
    ''' does nothing without one.
    ''' </summary>
    Private Sub play(row As Integer)
        main.DataGridView1.CurrentCell = main.DataGridView1.Rows(row).Cells(0)
        main.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub Folder_lists_its_audio_files_in_name_order()
        ' The constructor already ran list_folder, so each test starts from this listing.
        Assert.Equal(folder & IO.Path.DirectorySeparatorChar, main.Label6.Text)
        Assert.Equal({"a.mp3", "b.wav"}, names(main.DataGridView1))
    End Sub

    <Fact>
    Public Sub Play_opens_the_current_row_and_plays_it()
        play(1)
        Assert.Equal("b.wav", main.Label2.Text)
        Assert.Equal("1", main.Label8.Text)
        Assert.Equal("playing", mode())
        ' Opening the alias again returns an error code instead of zero, showing that play_row
        ' left b.wav open.
        Assert.Equal(289, mciSendString("open """ & IO.Path.Combine(folder, "a.mp3") & """ alias " & aliasName, Nothing, 0, IntPtr.Zero))
    End Sub

    <Fact>
    Public Sub Stop_closes_the_alias()
        play(0)
        main.Button2.PerformClick()
        ' A second close returns an error code, showing that Button2 already closed the alias.
        Assert.Equal(263, mciSendString("close " & aliasName, Nothing, 0, IntPtr.Zero))
        Assert.False(main.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub Pause_then_resume()
        play(0)
        ' The first click finds "playing" and pauses; the second finds "paused" and resumes.
        main.Button3.PerformClick()
        Assert.Equal("paused", mode())
        main.Button3.PerformClick()
        Assert.Equal("playing", mode())
    End Sub

    <Fact>
    Public Sub Next_and_previous_stop_at_the_ends()
        play(0)
        ' From row 0, Button4 computes -1 and is ignored, so row 0 stays current.
        main.Button4.PerformClick()
        Assert.Equal("0", main.Label8.Text)
        main.Button5.PerformClick()
        Assert.Equal("b.wav", main.Label2.Text)
        ' From row 1, Button5 computes 2, which is not below RowCount 2, so row 1 stays current.
        main.Button5.PerformClick()
        Assert.Equal("1", main.Label8.Text)
        main.Button4.PerformClick()
        Assert.Equal("a.mp3", main.Label2.Text)
        Assert.Equal("playing", mode())
    End Sub

    <Fact>
    Public Sub List_shows_the_names()
        main.Button7.PerformClick()
        Assert.Equal({"a.mp3", "b.wav"}, names(WindowsApplication1.My.MyProject.Forms.Form2.DataGridView1))
    End Sub

    <Fact>
    Public Sub Double_click_in_the_list_plays_its_row_after_closing_the_open_one()
        play(0)
        main.Button7.PerformClick()
        Dim grid As DataGridView = WindowsApplication1.My.MyProject.Forms.Form2.DataGridView1
        grid.CurrentCell = grid.Rows(1).Cells(0)
        ' DoubleClick cannot be raised publicly, so the protected OnDoubleClick is invoked through
        ' reflection to fire the grid's handler.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
        Assert.Equal("b.wav", main.Label2.Text)
        Assert.Equal("1", main.Label8.Text)
        ' The open could only succeed if the alias for a.mp3 had been closed first.
        Assert.Equal("playing", mode())
    End Sub

    <Fact>
    Public Sub File_deleted_after_listing_leaves_Form1_as_it_was()
        ' a.mp3 stays in row 0 after deletion, so open fails and play_row returns before changing
        ' labels or buttons.
        IO.File.Delete(IO.Path.Combine(folder, "a.mp3"))
        play(0)
        Assert.Equal("", main.Label2.Text)
        Assert.False(main.Button2.Enabled)
        ' Nothing was opened, so close returns an error code rather than zero.
        Assert.Equal(263, mciSendString("close " & aliasName, Nothing, 0, IntPtr.Zero))
    End Sub
End Class
