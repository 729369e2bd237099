' Stand-in for the Windows Media Player ActiveX control (AxWMPLib, WMPLib), a Windows COM renderer that
' cannot run here. It keeps only the members the forms use, shows its state and file as text, and makes no sound.
Namespace Global.WMPLib

    ''' <summary>
    ''' Only six of the real enumeration's states are kept; buffering, transitioning, media-ended
    ''' and the other real states never occur here.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined
        wmppsStopped
        wmppsPaused
        wmppsPlaying
        wmppsScanForward
        wmppsScanReverse
    End Enum

    Public Interface IWMPControls
        Sub pause()
        Sub [stop]()
        Sub fastForward()
        Sub fastReverse()
    End Interface

End Namespace

Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Label
        Implements System.ComponentModel.ISupportInitialize, WMPLib.IWMPControls

        Private mURL As String
        Private mState As WMPLib.WMPPlayState

        Public Sub New()
            BackColor = System.Drawing.Color.Black
            ForeColor = System.Drawing.Color.White
        End Sub

        Public Property OcxState As System.Windows.Forms.AxHost.State

        ' Setting the URL loads the file and starts it at once.
        Public Property URL As String
            Get
                Return mURL
            End Get
            Set(ByVal value As String)
                mURL = value
                ' Playing is reported the moment the URL is set, whereas the real control reaches
                ' it asynchronously through transitional states and actually renders the file.
                SetState(WMPLib.WMPPlayState.wmppsPlaying)
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return mState
            End Get
        End Property

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return Me
            End Get
        End Property

        Private Sub SetState(ByVal state As WMPLib.WMPPlayState)
            mState = state
            Text = state.ToString().Substring(5) & " " & System.IO.Path.GetFileName(mURL)
        End Sub

        Private Sub pause() Implements WMPLib.IWMPControls.pause
            SetState(WMPLib.WMPPlayState.wmppsPaused)
        End Sub

        Private Sub [stop]() Implements WMPLib.IWMPControls.stop
            SetState(WMPLib.WMPPlayState.wmppsStopped)
        End Sub

        Private Sub fastForward() Implements WMPLib.IWMPControls.fastForward
            SetState(WMPLib.WMPPlayState.wmppsScanForward)
        End Sub

        Private Sub fastReverse() Implements WMPLib.IWMPControls.fastReverse
            SetState(WMPLib.WMPPlayState.wmppsScanReverse)
        End Sub

        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
