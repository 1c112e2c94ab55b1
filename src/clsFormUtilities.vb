Imports System.Runtime.InteropServices

''' <summary>
''' Only shared members. The private constructor prevents instances.
''' </summary>
Public Class clsFormUtilities

    Private Sub New()
    End Sub

    Private Const SC_CLOSE As Integer = &HF060
    Private Const MF_BYCOMMAND As Integer = &H0

    <DllImport("user32.dll")> _
    Private Shared Function GetSystemMenu(ByVal hWnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
    End Function

    <DllImport("user32.dll")> _
    Private Shared Function RemoveMenu(ByVal hMenu As IntPtr, ByVal nPosition As Integer, ByVal wFlags As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Takes Close off the form's window menu, which also disables its title-bar close box.
    ''' </summary>
    ''' <param name="frm">The form whose close box goes</param>
    Public Shared Sub RemoveCloseButton(ByVal frm As Form)

        ' Only Windows has a window menu. Elsewhere (Mono on X11) the form keeps its close box,
        ' and its own FormClosing handling decides what closing does.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub

        RemoveMenu(GetSystemMenu(frm.Handle, False), SC_CLOSE, MF_BYCOMMAND)

    End Sub

End Class
