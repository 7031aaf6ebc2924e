' Stands in for AxWMPLib.AxWindowsMediaPlayer, the Windows Media Player ActiveX control on the help
' forms: a device stand-in that takes what the designer sets (OcxState, BeginInit/EndInit) and the
' URL of a video, plays nothing and shows the name of the file it was given.
Imports System.ComponentModel

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Label
        Implements ISupportInitialize

        Private msURL As String = ""

        Public Sub New()
            BackColor = Color.Black
            ForeColor = Color.White
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        ''' <summary>The saved state of the ActiveX control; kept, nothing reads it.</summary>
        Public Property OcxState As AxHost.State

        ''' <summary>The file to play. The stand-in plays nothing and shows the file's name.</summary>
        Public Property URL As String
            Get
                Return msURL
            End Get
            Set(ByVal value As String)
                msURL = If(value, "")
                Text = msURL.Substring(msURL.LastIndexOfAny({"\"c, "/"c}) + 1)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
