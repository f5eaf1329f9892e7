' Holds shared form state (project, abort flag, OS version settings) and sets the zip password.
#Region " Imports "

Imports Microsoft.Win32
Imports System.Security.AccessControl

#End Region

Partial Public Class frmCEDriverWiz
    Inherits System.Windows.Forms.Form

    Public Shared Project As New ProjectType
    Public Shared ProjectAborted As Object = False
    Public Shared OSVersion As String = "7.00"
    Public Shared WEC7 As Boolean = False

    Sub SetZipPwd()
        ' Passwords differing only in case give the same zip password.
        zip.Pwd = myPassword.ToUpper

    End Sub


End Class
