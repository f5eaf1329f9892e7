''' <summary>
''' Maps content location names to installation path templates. FindLocation turns a string into a
''' ContentLocations value, accepting either an old-style display path or an enum member name.
''' LocaliseSimple turns that value into a path built from LOC_..._DIR tokens and
''' &lt;Project&gt;/&lt;Vendor&gt; placeholders, and FindLocationStr chains the two. LocaliseOld
''' works separately, rewriting literal folder paths into the same token form. Unknown input gives
''' None or an empty string through the enum route, while LocaliseOld returns it unchanged.
''' </summary>
Module Localisation
    ''' <summary>
    ''' Member order matters because FindLocation's name loop runs from None to ApplicationData, so
    ''' a member placed after ApplicationData would never be matched by name unless that loop bound
    ''' changes too.
    ''' </summary>
    Public Enum ContentLocations
        None
        Windows
        Windows_Programs
        Desktop
        Startup
        MinShell_Menu_Compact_2013
        StartMenu
        StartMenu_Programs
        StartMenu_Programs_Project
        StartMenu_Programs_Vendor
        StartMenu_Programs_Vendor_Project
        ProgramFiles
        ProgramFiles_Project
        ProgramFiles_Vendor
        ProgramFiles_Vendor_Project
        MyDocuments
        MyPictures
        MyMusic
        MyVideos
        Favorites
        Fonts
        Games
        MyRecentDocuments
        ApplicationData

    End Enum

    Public Function FindLocation(ByVal locn As String) As ContentLocations
        ' A slash or a parenthesis marks an old-style display name. Enum member names contain
        ' neither, so they go to the name-matching loop instead. locn must not be Nothing, or
        ' Contains throws. Backslashes count as slashes, as in "ProgramFiles\<Project>".
        locn = locn.Replace("\", "/")
        If locn.Contains("/") Or locn.Contains("(") Then
            'OK... these are the old-style locations
            If locn = "MinShell Menu (Compact 2013)" Then
                Return ContentLocations.MinShell_Menu_Compact_2013
            ElseIf locn = "ProgramFiles/<Project>" Then
                ' Matches are exact and case-sensitive, so "programfiles/<project>" matches
                ' nothing here. Any old-style string that is not in this list falls through to
                ' None at the end of the function.
                Return ContentLocations.ProgramFiles_Project
            ElseIf locn = "ProgramFiles/<Vendor>" Then
                Return ContentLocations.ProgramFiles_Vendor
            ElseIf locn = "ProgramFiles/<Vendor>/<Project>" Then
                Return ContentLocations.ProgramFiles_Vendor_Project
            ElseIf locn = "StartMenu/Programs" Then
                Return ContentLocations.StartMenu_Programs
            ElseIf locn = "StartMenu/Programs/<Project>" Then
                Return ContentLocations.StartMenu_Programs_Project
            ElseIf locn = "StartMenu/Programs/<Vendor>" Then
                Return ContentLocations.StartMenu_Programs_Vendor
            ElseIf locn = "StartMenu/Programs/<Vendor>/<Project>" Then
                Return ContentLocations.StartMenu_Programs_Vendor_Project
            End If
        Else
            'OK... these are the new-style locations
            For index As ContentLocations = ContentLocations.None To ContentLocations.ApplicationData
                ' Enum ToString yields the member name, so "StartMenu_Programs" matches but
                ' "startmenu_programs" or a numeric string such as "3" does not.
                If locn = index.ToString Then
                    Return index
                End If
            Next
        End If
        ' This is reached for every unmatched string, including the empty string.
        Return ContentLocations.None
    End Function

    Public Function FindLocationStr(ByVal locn As String) As String
        ' For example, "StartMenu\Programs" is normalised to "StartMenu/Programs", which resolves
        ' to StartMenu_Programs and then to "\Windows\LOC_PROGRAMS_DIR". An unrecognised name ends
        ' as "".
        Return LocaliseSimple(FindLocation(locn))
    End Function

    Public Function LocaliseSimple(ByVal foldername As ContentLocations) As String
        Dim res As String = ""
        ' Windows_Programs and StartMenu_Programs both produce "\Windows\LOC_PROGRAMS_DIR", so the
        ' reverse mapping from path to member is not unique.
        Select Case foldername
            Case ContentLocations.None
                Return ""
            Case ContentLocations.MinShell_Menu_Compact_2013
                res = "MinShell Menu Compact (2013)"
            Case ContentLocations.Windows
                res = "\Windows"
            Case ContentLocations.Windows_Programs
                res = "\Windows\LOC_PROGRAMS_DIR"
            Case ContentLocations.Desktop
                res = "\Windows\LOC_DESKTOP_DIR"
            Case ContentLocations.Startup
                res = "\Windows\LOC_STARTUP_DIR"
            Case ContentLocations.MyRecentDocuments
                res = "\Windows\LOC_RECENT_DIR"
            Case ContentLocations.Favorites
                res = "\Windows\LOC_FAVORITES_DIR"
            Case ContentLocations.Fonts
                res = "\Windows\LOC_FONTS_DIR"
            Case ContentLocations.MyDocuments
                res = "\LOC_MYDOCUMENTS_DIR"
            Case ContentLocations.MyMusic
                res = "\LOC_MYDOCUMENTS_DIR\My Music"
            Case ContentLocations.MyPictures
                res = "\LOC_MYDOCUMENTS_DIR\My Pictures"
            Case ContentLocations.MyVideos
                res = "\LOC_MYDOCUMENTS_DIR\My Videos"
            Case ContentLocations.ProgramFiles
                res = "\LOC_PROGRAMFILES_DIR"
            Case ContentLocations.ProgramFiles_Project
                res = "\LOC_PROGRAMFILES_DIR\<Project>"
            Case ContentLocations.ProgramFiles_Vendor
                res = "\LOC_PROGRAMFILES_DIR\<Vendor>"
            Case ContentLocations.ProgramFiles_Vendor_Project
                res = "\LOC_PROGRAMFILES_DIR\<Vendor>\<Project>"
            Case ContentLocations.ApplicationData
                res = "\Windows\LOC_APPDATA_DIR"
            Case ContentLocations.StartMenu
                res = "\Windows\Start Menu"
            Case ContentLocations.StartMenu_Programs
                res = "\Windows\LOC_PROGRAMS_DIR"
            Case ContentLocations.StartMenu_Programs_Project
                res = "\Windows\LOC_PROGRAMS_DIR\<Project>"
            Case ContentLocations.StartMenu_Programs_Vendor
                res = "\Windows\LOC_PROGRAMS_DIR\<Vendor>"
            Case ContentLocations.StartMenu_Programs_Vendor_Project
                res = "\Windows\LOC_PROGRAMS_DIR\<Vendor>\<Project>"
            Case ContentLocations.Games
                res = "\Windows\Games"
            ' Any integer outside the enum gives an empty string, the same as None.
            Case Else
                res = ""
        End Select
        Return res
    End Function

    ''' <summary>
    ''' The input is a literal path, not an enum name. Exact matches are tried first and a substring
    ''' rewrite comes last, so whole-path entries such as "\Program Files" take precedence over the
    ''' partial replacement.
    ''' </summary>
    Public Function LocaliseOld(ByVal foldername As String) As String
        Dim arch = foldername
        If arch = "\Windows" Then
            ' This is an identity mapping, and the result is the same as for an unmatched path. It
            ' does stop "\Windows" from reaching the substring check below.
            foldername = "\Windows"
        ElseIf arch = "\Windows\Desktop" Then
            foldername = "\Windows\LOC_DESKTOP_DIR"
        ElseIf arch = "\Windows\Startup" Then
            foldername = "\Windows\LOC_STARTUP_DIR"
        ElseIf arch = "\My Recent Documents" Then
            foldername = "\Windows\LOC_RECENT_DIR"
        ElseIf arch = "\Windows\Programs" Then
            foldername = "\Windows\LOC_PROGRAMS_DIR"
        ElseIf arch = "\Windows\Favorites" Then
            foldername = "\Windows\LOC_FAVORITES_DIR"
        ElseIf arch = "\Windows\Fonts" Then
            foldername = "\Windows\LOC_FONTS_DIR"
        ElseIf arch = "\My Documents" Then
            foldername = "\LOC_MYDOCUMENTS_DIR"
        ElseIf arch = "\My Documents\My Music" Then
            foldername = "\LOC_MYDOCUMENTS_DIR\My Music"
        ElseIf arch = "\My Documents\My Pictures" Then
            foldername = "\LOC_MYDOCUMENTS_DIR\My Pictures"
        ElseIf arch = "\My Documents\My Videos" Then
            foldername = "\LOC_MYDOCUMENTS_DIR\My Videos"
        ElseIf arch = "\Program Files" Then
            foldername = "\LOC_PROGRAMFILES_DIR"
        ElseIf arch = "\Application Data" Then
            foldername = "\Windows\LOC_APPDATA_DIR"
        ElseIf arch = "\Windows\StartMenu" Then
            foldername = "\Windows\Start Menu"
        ElseIf arch = "\Windows\StartMenu\Programs" Then
            ' Unlike LocaliseSimple, this gives the spelled-out "\Windows\Start Menu\Programs"
            ' rather than the LOC_PROGRAMS_DIR token.
            foldername = "\Windows\Start Menu\Programs"
        ElseIf arch = "Startup" Then
            foldername = "\Windows\LOC_STARTUP_DIR"
        ElseIf arch = "Desktop" Then
            foldername = "\Windows\LOC_DESKTOP_DIR"
        ElseIf arch = "Programs" Then
            foldername = "\Windows\LOC_PROGRAMS_DIR"
        ElseIf arch = "StartMenu" Then
            foldername = "\Windows\Start Menu"
        ElseIf foldername.Contains("\Program Files") Then
            ' Every occurrence is replaced, case-sensitively. For example, "\Program Files\Tools"
            ' becomes "\LOC_PROGRAMFILES_DIR\Tools".
            foldername = foldername.Replace("\Program Files", "\LOC_PROGRAMFILES_DIR")
        End If
        ' Unmatched paths come back unchanged. A Nothing argument passes all the equality tests
        ' and then throws at Contains.
        Return foldername
    End Function


End Module
