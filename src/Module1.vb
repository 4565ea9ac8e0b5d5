Module Module1
    Public mainDir As String 'directory to the folder with the sub directories
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so each array holds 321 entries, indexed 0 to 320.
    ''' </summary>
    Public subDir(320) As String 'sub directories
    Public programName(320) As String 'program names
    Public gv003A(320) As String
    Public gv0050(320) As String
    Public gv0066(320) As String
    Public gv007C(320) As String
    Public gv0092(320) As String
    Public listIndex As Integer
    Public gv000C As Integer 'used for the operation to set up a new program
End Module
