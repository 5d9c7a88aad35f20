' Stand-in for OmniRig, the rig-control COM server: a plain rig that keeps what it was last sent,
' and a setup window with no settings. Only the members that form1 calls.
''' <summary>
''' Every OmniRigX reaches the same rig and the same setup window, as the one server process does.
''' </summary>
Public Class OmniRigX
    Private Shared ReadOnly SharedRig As New RigX
    Private Shared SetupDialog As Form

    Public ReadOnly Property Rig1() As RigX
        Get
            Return SharedRig
        End Get
    End Property

    Public Property DialogVisible() As Boolean
        Get
            Return SetupDialog IsNot Nothing AndAlso SetupDialog.Visible
        End Get
        Set(ByVal value As Boolean)
            If SetupDialog Is Nothing OrElse SetupDialog.IsDisposed Then
                SetupDialog = New Form With {.Text = "OmniRig stand-in: rig setup"}
            End If
            SetupDialog.Visible = value
        End Set
    End Property
End Class

''' <summary>
''' The rig: frequency in hertz and mode as sent, 0 before anything is sent.
''' </summary>
Public Class RigX
    Public Property Freq() As Integer
    Public Property Mode() As Integer
End Class
