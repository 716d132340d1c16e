' Closes the form as soon as any of its three radio buttons changes state, and on each resize,
' while visible, not minimized and Initialized is true, stores its location and size in the
' current user's registry under keys built from the form's Name.
Imports Microsoft.Win32
Public Class frmAmbigStudy

    ''' <summary>
    ''' CheckedChanged also fires on unchecking, so any change closes the form.
    ''' </summary>
    Private Sub rdCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdCancel.CheckedChanged
        Me.Close()
    End Sub

    Private Sub rdLearned_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdLearned.CheckedChanged
        Me.Close()
    End Sub

    Private Sub rdUnattempted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdUnattempted.CheckedChanged
        Me.Close()
    End Sub

    Private Sub form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' CreateSubKey opens or creates the key on every resize, so it is closed below whether or
        ' not anything was written.
        Dim reg As RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\\SollaNo")
        If Me.Visible = True And Me.WindowState <> FormWindowState.Minimized And Initialized = True Then
            reg.SetValue(Me.Name & "_x", Me.Location.X)
            reg.SetValue(Me.Name & "_y", Me.Location.Y)
            reg.SetValue(Me.Name & "_w", Me.Size.Width)
            reg.SetValue(Me.Name & "_h", Me.Size.Height)
        End If
        reg.Close()
    End Sub

    Dim Initialized As Boolean = False

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub
End Class
