Module modVideo


    ' Rev 221.08
    ' --Video file name 
    Public Const cpftlVideo = "DALDAREL Video - Dr Sample Speaks.avi"

    ' Rev 07/04/01
    ' -- Default video directory
    Public Const cpfnmDefDirVideo = "d:\movies"

    ' Rev 07/04/01
    ' -- No video clip found
    Public FoundVideoClip As Short

End Module
