Imports Microsoft.Win32

Public Enum OSType
    Windows
    OSX
    X11
End Enum

Public Enum FrenchVerbType
    ER
    IR
    RE
End Enum

Public Enum SpanishVerbType
    AR
    ER
    IR
End Enum

Public Enum ItalianVerbType
    Are
    Ere
    Ire
End Enum

Public Enum LatinVerbType
    First
    Second
    Third
    Fourth
End Enum

Public Enum LatinDeclensionType
    First
    Second
    Third
    Fourth
    Fifth
End Enum

''' <summary>
''' Helpers shared by all the forms.
''' </summary>
Public Module clsGlobals

    ''' <summary>
    ''' Gives a form the main window's bounds memory: its last position and size are kept under
    ''' HKCU\Software\SollaNo as Name_x, Name_y, Name_w and Name_h. The stored bounds are read now,
    ''' and applied now if the form is already shown, otherwise when it loads.
    ''' </summary>
    Public Sub AddGenericFormHandlers(ByVal f As Form)
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\\SollaNo")
        Dim stored As Rectangle = Rectangle.Empty
        Try
            stored = New Rectangle(CInt(key.GetValue(f.Name & "_x")), CInt(key.GetValue(f.Name & "_y")), CInt(key.GetValue(f.Name & "_w")), CInt(key.GetValue(f.Name & "_h")))
        Catch
        End Try

        If f.Visible Then
            RestoreBounds(f, stored)
        Else
            AddHandler f.Load, Sub(sender As Object, e As EventArgs) RestoreBounds(f, stored)
        End If
    End Sub

    Private Sub RestoreBounds(ByVal f As Form, ByVal stored As Rectangle)
        If stored.Width > 1 And stored.Height > 1 Then
            f.StartPosition = FormStartPosition.Manual
            f.Bounds = stored
        End If
        AddHandler f.Move, AddressOf form_MoveOrResize
        AddHandler f.Resize, AddressOf form_MoveOrResize
    End Sub

    ''' <summary>
    ''' Saves the bounds under the same rule as frmSollaNo's own Move and Resize handlers.
    ''' </summary>
    Private Sub form_MoveOrResize(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Form = CType(sender, Form)
        If f.Visible And (f.WindowState <> FormWindowState.Minimized) And f.Location.X > -1 And f.Location.Y > -1 And f.Size.Width > 1 And f.Size.Height > 1 Then
            Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\\SollaNo")
            key.SetValue(f.Name & "_x", f.Location.X)
            key.SetValue(f.Name & "_y", f.Location.Y)
            key.SetValue(f.Name & "_w", f.Size.Width)
            key.SetValue(f.Name & "_h", f.Size.Height)
            key.Close()
        End If
    End Sub

End Module
