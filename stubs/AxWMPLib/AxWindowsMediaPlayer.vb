' Stand-in for the Windows Media Player ActiveX control (AxWMPLib), which needs COM and Windows.
' It keeps the URL, the settings and a status text as the program reads them, and plays no sound.
Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly objControls As New WMPControls(Me)
        Private ReadOnly objSettings As New WMPSettings
        Private strURL As String = ""
        Private strStatus As String = ""

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Property URL As String
            Get
                Return strURL
            End Get
            Set(ByVal value As String)
                ' In this stub, setting URL only stores it and sets the status to "Ready",
                ' ignoring settings.autoStart; the real control starts playback when autoStart is
                ' True.
                strURL = value
                strStatus = "Ready"
            End Set
        End Property

        Public ReadOnly Property status As String
            Get
                Return strStatus
            End Get
        End Property

        Public ReadOnly Property settings As WMPSettings
            Get
                Return objSettings
            End Get
        End Property

        Public ReadOnly Property Ctlcontrols As WMPControls
            Get
                Return objControls
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Class WMPSettings
            Public Property autoStart As Boolean = True
            Public Property volume As Integer = 50
            Public Property mute As Boolean
        End Class

        Public Class WMPControls
            Private ReadOnly objPlayer As AxWindowsMediaPlayer

            Friend Sub New(ByVal player As AxWindowsMediaPlayer)
                objPlayer = player
            End Sub

            Public Sub play()
                If objPlayer.strURL <> "" Then objPlayer.strStatus = "Playing"
            End Sub

            Public Sub [stop]()
                objPlayer.strStatus = "Stopped"
            End Sub
        End Class

    End Class

End Namespace
