' Stand-in for the VB run-time member ChDrive, which throws on Mono for a path with no drive
' letter (Linux has no drives). A path with a drive letter goes on to the run-time's ChDrive.
Module ChDriveStandIn
    Public Sub ChDrive(ByVal Drive As String)
        If Drive Like "[A-Za-z]:*" Then FileSystem.ChDrive(Drive)
    End Sub
End Module
