''' <summary>
''' State of clsMp3's player. None until the first play; Running while a file plays; Paused keeps
''' the open file so the next play resumes it; Stopped after Stop_MP3.
''' </summary>
Public Enum Player_Status
    None
    Running
    Paused
    Stopped
End Enum
