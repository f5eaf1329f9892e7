Imports ICSharpCode.SharpZipLib.Zip

''' <summary>
''' The types and the template archive that the wizard forms share.
''' </summary>
Public Module cGlobals

    Public Delegate Sub DelegateIShowMe()

    Public Enum TargetType
        Program
    End Enum

    ''' <summary>
    ''' The details of the subproject being generated.
    ''' </summary>
    Public Class ProjectType
        Public Name As String = ""
        Public StreamDir As String = ""
        Public Vendor As String = ""
        Public SubDir As String = ""
        Public Prefix As String = ""
        Public Description As String = ""
        Public Comment As String = ""
        Public Dir As String = ""
    End Class

    ''' <summary>
    ''' The password-protected template archive: Pwd opens it, UnZip unpacks it and ZipUp packs a
    ''' folder into it.
    ''' </summary>
    Public Class zip
        Public Shared Pwd As String

        Public Shared Sub UnZip(ByVal zipFile As String, ByVal folder As String)
            Dim fz As New FastZip()
            fz.Password = Pwd
            fz.ExtractZip(zipFile, folder, Nothing)
        End Sub

        Public Shared Sub ZipUp(ByVal destZip As String, ByVal srcFolder As String)
            Dim fz As New FastZip()
            fz.Password = Pwd
            fz.CreateZip(destZip, srcFolder, True, Nothing)
        End Sub
    End Class

End Module
