Module Module1
    Public mainDir As String 'directory to the folder with the sub directories
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so each array holds 321 entries, indexed 0 to 320.
    ''' </summary>
    Public subDir(320) As String 'sub directories
    Public programName(320) As String 'program names
    Public gv003A(320) As String
    Public programTitle(320) As String
    Public programDescription(320) As String
    Public sharewareFee(320) As String
    Public programAuthor(320) As String
    Public listIndex As Integer
    Public soundStarted As Integer '1 once a sound has been played
End Module
