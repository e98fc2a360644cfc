' Intercepts device-change window messages for OnDeviceChange before default handling, and can
' hide all nine shape picture boxes.
Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    ' Bindings
    Private WithEvents SgBindings As Binding
    Private WithEvents RiBindings As Binding
    Private WithEvents HardnessBindings As Binding


    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The WM_DEVICECHANGE message is stored in m.Msg :
        If (m.Msg = &H219) Then
            ' Handle Device Change
            OnDeviceChange(m)
        End If
        ' Runs for every message, device changes included, so the form's default handling is kept.
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' Only hides them; nothing here shows any of them again.
    ''' </summary>
    Private Sub Hideshape()
        pbCushion.Hide()
        pbOval.Hide()
        pbHeart.Hide()
        pbMarquise.Hide()
        pbCabochon.Hide()
        pbPear.Hide()
        pbRound.Hide()
        pbEmerald.Hide()
        pbPrincess.Hide()

    End Sub

End Class
