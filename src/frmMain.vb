' Lets the user pick a media file, then plays MP3s in the form's embedded player or opens WMVs in
' a new video window. The chosen path is kept in one field, which the play and save handlers read
' afterwards, so a file must be opened first. The remaining buttons send pause, stop, fast-forward
' and rewind to the embedded player.
Imports System.IO
Imports WMPLib
Imports AxWMPLib

Public Class frmMain

    ''' <summary>
    ''' Path from the last accepted open dialog; it is replaced even when the extension matches
    ''' neither branch.
    ''' </summary>
    Dim filename As String
    ' This is the main entry point of the application
    <STAThread()> _
    Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

    Private Sub play_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play.Click

        Player.URL = filename

        lblBand.Text = "Band Name"
        lblTitle.Text = Path.GetFileName(filename)
        Player.BringToFront()

    End Sub

    Private Sub open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open.Click

        If OpenFile.ShowDialog <> DialogResult.Cancel Then
            filename = OpenFile.FileName

            ' Lower-casing lets ".MP3" match too.
            If Path.GetExtension(filename).ToLower = ".mp3" Then
                play_click(sender, e)
            ElseIf Path.GetExtension(filename).ToLower = ".wmv" Then

                ' Each WMV gets its own new window rather than reusing one.
                Dim vid As frmVideo = New frmVideo
                vid.Show()
                vid.VidPlayer.URL = filename
            End If
        End If


    End Sub

    Private Sub x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles x.Click

        Close()

    End Sub


    Private Sub Pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pause.Click

        Player.Ctlcontrols.pause()

    End Sub

    Private Sub stop1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stop1.Click

        Player.Ctlcontrols.stop()


    End Sub


    Private Sub ff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ff.Click

        Player.Ctlcontrols.fastForward()

    End Sub

    Private Sub rewind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rewind.Click

        Player.Ctlcontrols.fastReverse()

    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click

        ' Nothing equals "" in VB, so saving does nothing before a file is opened.
        If filename <> "" Then
            SaveFile.FileName = Path.GetFileName(filename)
            If SaveFile.ShowDialog <> DialogResult.Cancel Then
                ' True overwrites an existing target file.
                File.Copy(filename, SaveFile.FileName, True)
            End If
        End If

    End Sub
End Class
