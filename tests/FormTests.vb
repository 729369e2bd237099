Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports WMPLib
Imports Xunit

' Drives the forms through their own Click handlers and answers their file dialogs as a user would.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own empty temporary folder,
    ''' and Dispose removes it with all files the test made.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    Private Sub Click(ByVal button As Control)
        ' Invoking the protected OnClick runs the Click handlers directly. It works for any
        ' control, not only buttons, and skips PerformClick's check that the control can be
        ' selected, so the form need not be shown.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    Private Function NewFile(ByVal name As String) As String
        Dim file As String = Path.Combine(folder, name)
        ' The file holds its own name as text, so a copy can later be identified by reading its
        ' contents.
        System.IO.File.WriteAllText(file, name)
        Return file
    End Function

    ' Types the file into the dialog once it shows and accepts it, or cancels it when file is Nothing; the timer stays on if no dialog came.
    ' The dialog starts in the test's folder, as Mono's stops on a message box when its last folder is gone.
    Private Function Answer(ByVal dialog As FileDialog, ByVal file As String) As Timer
        dialog.InitialDirectory = folder
        ' This WinForms timer ticks only while a message loop runs. The modal loop of the dialog
        ' opened by the following Click provides one, so the tick lands while the dialog is up.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The timer stops first so it answers one dialog only.
                               t.Stop()
                               ' Assumes the newest open form is the dialog and that its focused
                               ' control is the file-name box.
                               Dim shown As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               If file Is Nothing Then
                                   shown.CancelButton.PerformClick()
                               Else
                                   shown.ActiveControl.Text = file
                                   shown.AcceptButton.PerformClick()
                               End If
                           End Sub
        t.Start()
        ' A caller can check Enabled afterwards; it is still true when no dialog consumed the
        ' tick.
        Return t
    End Function

    <Fact>
    Public Sub StartShowsTheSkinAndXEndsTheProgram()
        Dim main As frmMain = Nothing
        Dim shown As Boolean
        Dim t As New Timer With {.Interval = 100}
        ' The tick arrives once Main's message loop is running; if clicking x did not close the
        ' form, ExitThread ends the loop so the test cannot hang.
        AddHandler t.Tick, Sub()
                               t.Stop()
                               main = Application.OpenForms.OfType(Of frmMain)().Single()
                               shown = main.Visible
                               Click(main.x)
                               If Not main.IsDisposed Then Application.ExitThread()
                           End Sub
        t.Start()
        frmMain.Main()
        Assert.True(shown)
        Assert.True(main.IsDisposed)
        Assert.NotNull(main.Background.BackgroundImage)
        Assert.Equal("Band Name", main.lblBand.Text)
        Assert.Equal("Song Name", main.lblTitle.Text)
    End Sub

    <Fact>
    Public Sub OpenPlaysASongAtOnceAndCancelChangesNothing()
        Using main As New frmMain
            Answer(main.OpenFile, Nothing)
            Click(main.open)
            ' After a cancelled dialog the player still has no URL and the labels keep their
            ' defaults.
            Assert.Null(main.Player.URL)
            Assert.Equal("Song Name", main.lblTitle.Text)

            Dim song As String = NewFile("song.mp3")
            Answer(main.OpenFile, song)
            Click(main.open)
            Assert.Equal(song, main.Player.URL)
            Assert.Equal(WMPPlayState.wmppsPlaying, main.Player.playState)
            Assert.Equal("song.mp3", main.lblTitle.Text)
            Assert.Equal("Band Name", main.lblBand.Text)

            ' An upper-case extension must be recognised as an mp3 too.
            Dim loud As String = NewFile("LOUD.MP3")
            Answer(main.OpenFile, loud)
            Click(main.open)
            Assert.Equal(loud, main.Player.URL)
        End Using
    End Sub

    <Fact>
    Public Sub OpenPlaysEachVideoInAWindowOfItsOwn()
        Using main As New frmMain
            Dim first As String = NewFile("first.wmv"), second As String = NewFile("second.WMV")
            Answer(main.OpenFile, first)
            Click(main.open)
            Answer(main.OpenFile, second)
            Click(main.open)

            Dim videos As frmVideo() = Application.OpenForms.OfType(Of frmVideo)().ToArray()
            ' Each video opens its own frmVideo in the order opened, and the main form's player is
            ' left untouched.
            Assert.Equal({first, second}, videos.Select(Function(video) video.VidPlayer.URL))
            Assert.Null(main.Player.URL)
            For Each video As frmVideo In videos
                video.Close()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OtherFilesWaitForPlay()
        Using main As New frmMain
            Dim sound As String = NewFile("sound.wav")
            Answer(main.OpenFile, sound)
            Click(main.open)
            ' A wav file is not played on open; only the Play click assigns it to the player.
            Assert.Null(main.Player.URL)

            Click(main.Play)
            Assert.Equal(sound, main.Player.URL)
            Assert.Equal("sound.wav", main.lblTitle.Text)
            ' Child index 0 means the player has been brought to the front of the form's z-order.
            Assert.Equal(0, main.Controls.GetChildIndex(main.Player))
        End Using
    End Sub

    <Theory>
    <InlineData("Pause", WMPPlayState.wmppsPaused)>
    <InlineData("stop1", WMPPlayState.wmppsStopped)>
    <InlineData("ff", WMPPlayState.wmppsScanForward)>
    <InlineData("rewind", WMPPlayState.wmppsScanReverse)>
    Public Sub TransportButtonsDriveTheEmbeddedPlayer(ByVal button As String, ByVal state As WMPPlayState)
        Using main As New frmMain
            Answer(main.OpenFile, NewFile("song.mp3"))
            Click(main.open)
            ' The indexer looks the button up by its Name, which is the string each InlineData row
            ' supplies.
            Click(main.Background.Controls(button))
            Assert.Equal(state, main.Player.playState)
        End Using
    End Sub

    <Fact>
    Public Sub SaveCopiesTheOpenedFile()
        Using main As New frmMain
            Dim copy As String = Path.Combine(folder, "copy.wav")
            Dim nothingOpened As Timer = Answer(main.SaveFile, Nothing)
            Click(main.save)
            ' With nothing opened, Save shows no dialog, so the timer never ticked.
            Assert.True(nothingOpened.Enabled)
            ' Stopped by hand so it cannot answer the next dialog this test opens.
            nothingOpened.Stop()

            Answer(main.OpenFile, NewFile("sound.wav"))
            Click(main.open)
            Answer(main.SaveFile, Nothing)
            Click(main.save)
            Assert.False(System.IO.File.Exists(copy))

            Answer(main.SaveFile, copy)
            Click(main.save)
            ' The copy's text equals the source's name, showing the contents were copied rather
            ' than a new file written.
            Assert.Equal("sound.wav", System.IO.File.ReadAllText(copy))
        End Using
    End Sub

End Class
