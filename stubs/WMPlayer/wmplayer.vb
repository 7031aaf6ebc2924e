' Stand-in for the Windows Media Player program file, wmplayer.exe. The help forms read its version under
' <Program Files>\Windows Media Player\ before they use the player control; under Mono that folder is
' the working folder, so the build lays this file into the program folder's Windows Media Player\.
' It plays nothing.
Module wmplayer
    Sub Main()
    End Sub
End Module
