' Stand-in for the Windows shell's explorer.exe, which the programs start to show a folder (Open Folder,
' the home screen's Folder, the e-mail form's folders). The build lays it into the program folder, where
' Mono finds it when a program started from that folder runs "explorer.exe". It shows the folder it is
' given: a window listing the folder's subfolders and files.
Module explorer
    Sub Main(args() As String)
        ' The programs pass the folder unquoted, so a folder with spaces comes as several arguments.
        Dim sFolder As String = String.Join(" ", args)
        Dim frmFolder As New Form With {.Text = sFolder, .Width = 480, .Height = 400}
        Dim lstFiles As New ListBox With {.Dock = DockStyle.Fill}
        For Each sEntry As String In IO.Directory.GetDirectories(sFolder).OrderBy(Function(s) s).Concat(IO.Directory.GetFiles(sFolder).OrderBy(Function(s) s))
            lstFiles.Items.Add(IO.Path.GetFileName(sEntry))
        Next
        frmFolder.Controls.Add(lstFiles)
        Application.Run(frmFolder)
    End Sub
End Module
