Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Data.SqlServerCe
Imports System.Globalization
Imports System.Threading
Imports System.Diagnostics
Imports System.IO

Module modUtilties

#Region " Public Constants "
    Friend Const aSPC As Integer = 32 'ANSI standard for SPACE (VB32) was "Const SPC = Chr(32)"
#End Region

#Region " Public Variables "
    Friend FileNodes(20) As String
    Friend gsCurrCulture As String = ""
#End Region

    'PM7 garment types, the same numbers as the gt constants in modGlobals
    Friend Enum eGarmentType
        Jacket = 4
        Jumpsuit = 5
        Pants = 6
        Skirt = 8
        Foundation = 10
        Activewear = 11
        Swimwear = 12
        Infant = 13
    End Enum

    Friend Sub CopyFilesAndFolders(ByVal FolderFrom As DirectoryInfo, ByVal FolderTo As DirectoryInfo)
        ' ********************************************************************************
        '   Procedure:  CopyFilesAndFolders
        '   Description:Copy all files
        '
        '   Parameters: 
        '   Returns:    
        '
        '   Modification History:
        ' 
        '   Date      Reason
        '   07/26/10  Overload CopyFiles for CW3.3
        ' ********************************************************************************
        Dim sFiles() As String = Directory.GetFiles(FolderFrom.FullName)
        Dim sFolders() As String = Directory.GetDirectories(FolderFrom.FullName)
        Dim inti As Integer
        ' Errors are caught at every level of the recursion. A failing subfolder is reported
        ' through GeneralError and its siblings still get copied.
        Try
            For inti = sFiles.GetLowerBound(0) To sFiles.GetUpperBound(0)
                ' Existing files in the target are overwritten. The target folder must already
                ' exist; the recursion creates each subfolder before descending into it.
                File.Copy(sFiles(inti), FolderTo.FullName & "\" & New FileInfo(sFiles(inti)).Name, True)
            Next
            Dim folderDI As DirectoryInfo
            Dim currFolder As String
            For inti = sFolders.GetLowerBound(0) To sFolders.GetUpperBound(0)
                currFolder = New DirectoryInfo(sFolders(inti)).Name
                folderDI = New DirectoryInfo(FolderTo.FullName & "\" & currFolder)
                folderDI.Create()
                CopyFilesAndFolders(New DirectoryInfo(FolderFrom.FullName & "\" & currFolder), folderDI)
            Next
        Catch oErr As Exception
            ' handle first chance exception - Last Call
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, oErr)
        End Try
    End Sub

    ''' <summary>
    ''' The codes are the version-7 program names. A garment number not listed for a line maps to
    ''' "FitGarments", and an unknown program returns "".
    ''' </summary>
    Friend Function GetGarmentTypeForSave(ByVal iGarmentType As Integer) As String
        GetGarmentTypeForSave = ""
        Select Case udtGlobal.Program
            Case "PMB7" 'Brides
                Select Case iGarmentType
                    Case 1
                        GetGarmentTypeForSave = "FitGarments"
                    Case 2
                        GetGarmentTypeForSave = "Blouses"
                    Case 3
                        GetGarmentTypeForSave = "Dresses"
                    Case 4
                        GetGarmentTypeForSave = "Jackets"
                    Case 5
                        GetGarmentTypeForSave = "Jumpsuits"
                    Case 6
                        GetGarmentTypeForSave = "Pants"
                    Case 7
                        GetGarmentTypeForSave = "Sheaths"
                    Case 8
                        GetGarmentTypeForSave = "Skirts"
                    Case 9
                        GetGarmentTypeForSave = "Accessories"
                    Case Else
                        GetGarmentTypeForSave = "FitGarments"
                End Select

            Case "PMC7" 'ChildrensWear
                Select Case iGarmentType
                    Case 1
                        GetGarmentTypeForSave = "FitGarments"
                    Case 2
                        GetGarmentTypeForSave = "Tops"
                    Case 3
                        GetGarmentTypeForSave = "Dresses"
                    Case 4
                        GetGarmentTypeForSave = "Jackets"
                    Case 5
                        GetGarmentTypeForSave = "Jumpsuits"
                    Case 6
                        GetGarmentTypeForSave = "Pants"
                    Case 8
                        GetGarmentTypeForSave = "Skirts"
                    Case 12
                        GetGarmentTypeForSave = "Swimwear"
                    Case 13
                        GetGarmentTypeForSave = "Infants"
                    Case 14
                        GetGarmentTypeForSave = "Toddlers"
                    Case 9
                        GetGarmentTypeForSave = "Accessories"
                    Case Else
                        GetGarmentTypeForSave = "FitGarments"
                End Select

            Case "JALTELIX7" 'Mother of the Bride
                Select Case iGarmentType
                    Case 1
                        GetGarmentTypeForSave = "FitGarments"
                    Case 2
                        GetGarmentTypeForSave = "Tops"
                    Case 3
                        GetGarmentTypeForSave = "Dresses"
                    Case 5
                        GetGarmentTypeForSave = "Jumpsuits"
                    Case 6
                        GetGarmentTypeForSave = "Pants"
                    Case 8
                        GetGarmentTypeForSave = "Skirts"
                    Case 9
                        GetGarmentTypeForSave = "Accessories"
                    Case Else
                        GetGarmentTypeForSave = "FitGarments"
                End Select

            Case "PMT7" 'Tux
                Select Case iGarmentType
                    Case 1
                        GetGarmentTypeForSave = "FitGarments"
                    Case 2
                        GetGarmentTypeForSave = "Shirts"
                    Case 4
                        GetGarmentTypeForSave = "Jackets"
                    Case 5
                        GetGarmentTypeForSave = "Jumpsuits"
                    Case 6
                        GetGarmentTypeForSave = "Pants"
                    Case 9
                        GetGarmentTypeForSave = "Accessories"
                    Case Else
                        GetGarmentTypeForSave = "FitGarments"
                End Select

            Case "PMV7"
                Select Case iGarmentType
                    Case 1
                        GetGarmentTypeForSave = "FitGarments"
                    Case 10
                        GetGarmentTypeForSave = "Foundation"
                    Case 11
                        GetGarmentTypeForSave = "Activewear"
                    Case 6
                        GetGarmentTypeForSave = "Pants"
                    Case 8
                        GetGarmentTypeForSave = "Skirts"
                    Case 12
                        GetGarmentTypeForSave = "Swimwear"
                    Case 9
                        GetGarmentTypeForSave = "Accessories"
                    Case Else
                        GetGarmentTypeForSave = "FitGarments"
                End Select

            Case Else
        End Select
    End Function

    ''' <summary>
    ''' Only the version-7 program codes listed are remapped. Any value not listed, and any other program,
    ''' passes through unchanged. The result is written to both the default and the style records.
    ''' </summary>
    Friend Sub ConvertGarmentType(ByVal iGarmentType As Integer)
        ' ********************************************************************************
        '   Procedure:  ConvertGarmentType
        '   Description:Converts old PM garment types to new PM7 garment types.
        '               This is done because Enumerated items must be in sequence.
        '   Parameters: iGarmentType - integer value of current product
        '
        '   Modification History:
        '
        '   Date        Reason
        '   02/20/08    Allow for Sheath type in Children's Value graded specs.
        '   10/31/08    Tux - need both Pants and Jumpsuit. Adjust accordingly.
        '   11/17/08    Mother of the Bride - need both Pants and Jumpsuit. Adjust accordingly.
        ' ********************************************************************************
        Dim iTemp As Integer = iGarmentType

        Select Case udtGlobal.Program

            Case "PMC7" 'Children's Wear
                Select Case iGarmentType
                    ' Sheath has no version-7 counterpart for this line and becomes Skirt.
                    Case 7 'Sheath
                        iTemp = eGarmentType.Skirt
                    Case 8 'Swimwear
                        iTemp = eGarmentType.Swimwear
                    Case 9 'Infant
                        iTemp = eGarmentType.Infant
                End Select

            Case "JALTELIX7" 'MOB
                Select Case iGarmentType
                    Case 4
                        iTemp = eGarmentType.Jumpsuit
                    Case 5
                        iTemp = eGarmentType.Pants
                    Case 6
                        iTemp = eGarmentType.Skirt
                End Select

            Case "PMT7"
                Select Case iGarmentType
                    Case 3
                        iTemp = eGarmentType.Jacket
                    Case 4
                        iTemp = eGarmentType.Jumpsuit
                    Case 5
                        iTemp = eGarmentType.Pants
                End Select

            Case "PMV7"
                Select Case iGarmentType
                    Case 2
                        iTemp = eGarmentType.Foundation
                    Case 3
                        iTemp = eGarmentType.Activewear
                    Case 4
                        iTemp = eGarmentType.Pants
                    Case 5
                        iTemp = eGarmentType.Swimwear
                End Select
            Case Else
        End Select

        udtDefault.GarmentType = iTemp
        udtStyle.GarmentType = iTemp

    End Sub

    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        ' The local part must start and end with a letter or digit, and the top-level domain must
        ' be 2 to 9 letters. Regex.IsMatch throws on Nothing.
        Return Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function

    Friend Function GetSubNodes() As Integer
        ' ************************************************************************
        '  Procedure: GetSubNodes
        '  Creates a new file path from the node ID of the current node selected.
        '
        '  Date      Reason
        '   3/13/2020 Better way to create full path. If NetDraft is moved or installed elsewhere, this will still work.
        '   3/25/2020 Change navigation from treeview to association of grid display columns Level0-5.
        ' ************************************************************************
        Dim iCount As Integer = 0
        Dim iSlash As Integer = 0

        'add check to ensure last open paths ends with backslash
        udtGlobal.LastOpenPath = NormalizePath(udtGlobal.LastOpenPath)
        Dim iSlashes As Integer = InstrCount(udtGlobal.LastOpenPath, "\")
        Dim sTemp As String = udtGlobal.LastOpenPath
        Dim sNode As String = ""
        Dim iCtr As Integer = 0
        ' ReDim discards the old nodes and holds iSlashes + 1 entries. The last entry is left
        ' empty because the path always ends in a backslash. Example: "C:\A\B\" fills "C:", "A"
        ' and "B" and returns 3.
        ReDim FileNodes(iSlashes)
        For iCtr = 0 To iSlashes - 1
            ' InStr and Mid are 1-based, so the first search starts at 1 and later searches start
            ' just past the previous slash.
            If iCount = 0 Then
                iCount = 1
            Else
                iCount = iSlash + 1
            End If
            iSlash = InStr(iCount, sTemp, "\")
            If iSlash > 0 Then
                sNode = Mid(sTemp, iCount, iSlash - iCount)
            End If
            FileNodes(iCtr) = sNode
        Next
        Return iSlashes
    End Function

    Friend Function NormalizePath(ByVal strPath As String) As String
        ' An empty path stays empty rather than becoming "\". Example: "C:\A" becomes "C:\A\".
        If strPath = "" Then
            NormalizePath = ""
        Else
            If Right(strPath, 1) <> "\" Then
                NormalizePath = strPath & "\"
            Else
                NormalizePath = strPath
            End If
        End If
    End Function

    ''' <summary>
    ''' This is the same recursive copy as CopyFilesAndFolders, but with no handler. The first error
    ''' stops the whole copy and reaches the caller.
    ''' </summary>
    Friend Sub CopyFiles(ByVal FolderFrom As DirectoryInfo, ByVal FolderTo As DirectoryInfo)
        ' ********************************************************************************
        '   Procedure:  CopyFiles
        '   Description: Overload subroutine
        '   Parameters: 
        '   Returns:    
        ' ********************************************************************************
        Dim sFiles() As String = Directory.GetFiles(FolderFrom.FullName)
        Dim sFolders() As String = Directory.GetDirectories(FolderFrom.FullName)
        Dim i As Integer
        For i = sFiles.GetLowerBound(0) To sFiles.GetUpperBound(0)
            File.Copy(sFiles(i), FolderTo.FullName & "\" & New FileInfo(sFiles(i)).Name, True)
        Next
        Dim folderDI As DirectoryInfo
        Dim currFolder As String
        For i = sFolders.GetLowerBound(0) To sFolders.GetUpperBound(0)
            currFolder = New DirectoryInfo(sFolders(i)).Name
            folderDI = New DirectoryInfo(FolderTo.FullName & "\" & currFolder)
            folderDI.Create()
            CopyFiles(New DirectoryInfo(FolderFrom.FullName & "\" & currFolder), folderDI)
        Next
    End Sub

    Function EncryptDate() As Integer
        ' Description: Date encryption. Based on earliest SC routine for date encryption.
        ' ********************************************************************************
        Dim iEncryptDate As Integer = 0
        Dim iFirstSlash As Integer = 0
        Dim iSecondSlash As Integer = 0
        Dim iMon As Integer = 0
        Dim iDay As Integer = 0
        Dim iYr As Integer = 0
        '
        ' Calculate based on current system date
        '
        Dim strDate As String = DateTime.Today.ToShortDateString()
        '
        ' Get month, day, year from date string
        '
        If strDate.Length <> 10 Then ' all valid strings = "MM/dd/yyyy"
            iFirstSlash = strDate.IndexOf("/")
            iSecondSlash = strDate.LastIndexOf("/")
            ' Both slash positions are taken before any padding, so the second test still measures
            ' the original gap. Example: "3/7/2024" becomes "03/7/2024", then "03/07/2024".
            If iFirstSlash = 1 Then strDate = strDate.Insert(0, "0")
            If iSecondSlash - iFirstSlash = 2 Then strDate = strDate.Insert(3, "0")
            If strDate.Length <> 10 Then strDate = strDate.Insert(strDate.Length - (iSecondSlash + 1), "20")
        End If

        'Copy each item into an array of characters
        Dim arrValue1(1) As Char
        Dim arrValue2(1) As Char
        Dim arrValue3(3) As Char
        '
        ' Get Month = day = year at these literal locations
        '
        strDate.CopyTo(0, arrValue1, 0, 2)
        strDate.CopyTo(3, arrValue2, 0, 2)
        strDate.CopyTo(6, arrValue3, 0, 4)
        '
        ' Create new array of characters
        '
        iMon = CInt(New String(arrValue2))
        iDay = CInt(New String(arrValue1))
        iYr = CInt(New String(arrValue3))
        '
        ' Calculate EncryptDate
        '
        iEncryptDate = CInt(CStr(iMon + iDay + iYr) & CStr(20))
        Return iEncryptDate
    End Function

    ''' <summary>
    ''' Culture is changed only on the current thread. Restoring requires gsCurrCulture to already
    ''' hold a culture name.
    ''' </summary>
    Friend Sub SetCurrentCulture(ByVal bSetUS As Boolean)
        '*************************************************************************************************

        ' This procedure is needed because PM.exe could be run anywhere in the world.

        '*************************************************************************************************
        If bSetUS Then
            ' To set the current culture to US English.
            Dim USExCulture As CultureInfo = New CultureInfo("en-US")
            Thread.CurrentThread.CurrentCulture = USExCulture
            Thread.CurrentThread.CurrentUICulture = USExCulture
        Else
            ' To restore the culture for the current thread
            Dim ExCulture As CultureInfo = New CultureInfo(gsCurrCulture)
            Thread.CurrentThread.CurrentCulture = ExCulture
            Thread.CurrentThread.CurrentUICulture = ExCulture
        End If
    End Sub

    Friend Function IsConnectionAvailable() As Boolean
        ' Returns True if the Network connection is available
        ' returns False if the Network connection is not available.
        On Error Resume Next
        Return My.Computer.Network.IsAvailable
    End Function

    Friend Function GetYesNo(ByVal bStatus As Boolean) As String
        ' **********************************************************************************************************
        '   Function:   GetYesNo()
        '   Description: Set radio button value to match Notes stored value
        ' **********************************************************************************************************

        Select Case bStatus
            Case True
                GetYesNo = "Yes"
            Case False
                GetYesNo = "No"
        End Select
    End Function

    Friend Function CustomBox(ByVal sInfo As String, ByVal bStyle As Integer) As Integer
        ' ********************************************************************************
        '   Description: Dialog window which will return button value selected by the user,
        '               based on the Style chosen.
        '   Returns:    1, 2 or 3 indicating the button selected.
        '   Parameters: Text to display and style indicates how many buttons should be
        '               displayed.
        ' ********************************************************************************

        Select Case bStyle
            Case 1
                frmDialog.btn0.Visible = True
                frmDialog.btn1.Visible = False
                frmDialog.btn2.Visible = False
                frmDialog.btn3.Visible = False
            Case 2
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = False
            Case 3
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = True
        End Select
        frmDialog.lblInfo.Text = sInfo

        ' ShowDialog throws if the form is already visible, so the form is hidden first. The
        ' returned value is read from intMsgReturn after the modal dialog closes.
        If frmDialog.Visible Then
            frmDialog.Visible = False
        End If
        frmDialog.ShowDialog()
        Return intMsgReturn
    End Function

    Friend Function ReplaceApostrophe(ByVal sOldText As String, ByVal sNewChar As String) As String
        ' ********************************************************************************
        '   Function:   ReplaceApostrophe
        '   Description:
        '       Finds ((single quotes) in a given text string and replaces them with the
        '       text from the NewText variable starting at the position of the ".
        '   Parameters:
        '       sOldText    - string we are searching for ".
        '       sNewChar    - string that will replace the ".
        '   Returns: String
        ' ********************************************************************************

        Dim sFind As String = "'"
        Dim i As Integer = 0
        Dim iNbr As Integer = 0
        Dim sSingleChar As String = ""
        Dim iPosition As Integer = 0

        ReplaceApostrophe = ""
        Try
            iNbr = InstrCount(sOldText, sFind)
            If iNbr > 0 Then
                For i = 1 To Len(sOldText)
                    sSingleChar = Mid(sOldText, i, 1)
                    If sSingleChar = sFind Then
                        iPosition = InStr(i, sOldText, sFind, CompareMethod.Text)
                        ' The Mid statement overwrites at most one character and never changes the
                        ' length, so only the first character of sNewChar is used. iPosition
                        ' always equals i here.
                        Mid(sOldText, iPosition, 1) = sNewChar
                    End If
                Next i
            End If
            ' On any error GeneralError is called and the function returns the empty string it was
            ' set to at the start.
            ReplaceApostrophe = sOldText
        Catch pException As Exception
            ' handle first chance exception - Last Call
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, pException)
        End Try
    End Function

    Friend Function ReplaceSpace(ByVal sOldText As String, ByVal sNewChar As String) As String
        ' ********************************************************************************
        '   Function:   ReplaceSpace
        '   Description:
        '       Finds spaces in a given text string and replaces them with the
        '       text from the NewText variable starting at the position of the space.
        '   Parameters:
        '       sOldText    - string we are searching for spaces.
        '       sNewChar    - string that will replace the space.
        '   Returns: String
        ' ********************************************************************************

        Dim sFind As String = " "
        Dim i As Integer = 0
        Dim iNbr As Integer = 0
        Dim sSingleChar As String = ""
        Dim iPosition As Integer = 0

        ReplaceSpace = ""
        Try
            iNbr = InstrCount(sOldText, sFind)
            If iNbr > 0 Then
                For i = 1 To Len(sOldText)
                    sSingleChar = Mid(sOldText, i, 1)
                    If sSingleChar = sFind Then
                        iPosition = InStr(i, sOldText, sFind, CompareMethod.Text)
                        ' The Mid statement overwrites at most one character and never changes the
                        ' length, so only the first character of sNewChar is used.
                        Mid(sOldText, iPosition, 1) = sNewChar
                    End If
                Next i
            End If
            ' On any error GeneralError is called and the function returns the empty string it was
            ' set to at the start.
            ReplaceSpace = sOldText
        Catch pException As Exception
            ' handle first chance exception - Last Call
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, pException)
        End Try
    End Function

    Friend Function IsEvenNum(ByRef iInput As Integer) As Boolean
        ' Only the last decimal digit is tested, so negatives work ("-3" ends in 3) and zero
        ' counts as even. The ByRef argument is not modified.
        Select Case CInt(Right(CStr(iInput), 1))
            Case 1, 3, 5, 7, 9
                Return False
            Case Else
                Return True
        End Select
    End Function

    Friend Function FileInUse(ByVal sFile As String) As Boolean
        ' ********************************************************************************
        '   Function:   FileInUse()      Tests for file exists.
        '   Parameters: sFile - name of file
        '   Returns:    Boolean - True - file exists
        ' ********************************************************************************
        Dim hFile As Short
        FileInUse = False

        If System.IO.File.Exists(sFile) Then
            ' The file exists - get the next file number.
            hFile = CShort(FreeFile())

            Try
                ' Try to open and close the file.
                FileOpen(hFile, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(hFile)
            Catch oEx As System.IO.IOException
                ' An exception occurs when the file is already open.
                FileInUse = True
            Finally
                ' Always ensure the file is closed, if my code did not throw the exception.
                FileClose(hFile)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Only files are counted, so a folder holding just subfolders counts as empty. A missing
    ''' folder returns False.
    ''' </summary>
    Friend Function IsFolderEmpty(ByVal strPath As String) As Boolean
        ' ********************************************************************************
        '   Function:   IsFolderEmpty     Checks if a folder is empty (contains no files)
        '   Returns:    True    - If no files are found in subject folder
        '               False   - If folder is not found
        '   Date        Reason
        '   07/07/11    Handle non-existent folders
        ' ********************************************************************************
        IsFolderEmpty = False
        If Directory.Exists(strPath) Then
            Dim strFiles As String() = Directory.GetFiles(strPath)
            If strFiles.Length = 0 Then
                IsFolderEmpty = True
            Else
            End If
        Else
            IsFolderEmpty = False
        End If
    End Function

    Friend Function InstrCount(ByVal source As String, ByVal Search As String) As Integer
        ' ********************************************************************************
        '   Function: InstrCount()
        ' ********************************************************************************
        InstrCount = 0
        ' An empty source returns 0 without calling Replace.
        If source <> "" Then
            ' Each match is replaced by the search text minus its first character, so every
            ' occurrence shortens the string by exactly one. Example: "C:\A\B\" with "\" gives 7 -
            ' 4 = 3.
            InstrCount = Len(source) - Len(Replace(source, Search, Mid(Search, 2)))
        End If
    End Function

    Friend Function GetFileNameWithoutExtension(ByVal FileSpec As String) As String
        GetFileNameWithoutExtension = IO.Path.GetFileNameWithoutExtension(FileSpec)
    End Function

    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        GetFileExtension = IO.Path.GetExtension(FileSpec)
    End Function

    Friend Function FileExists(ByVal FileFullPath As String) As Boolean
        ' **********************************************************************************
        '   Function:   FileExists      
        '   Purpose: Declare the FileExists function and assign the existence
        '            of the file to it.  
        ' **********************************************************************************
        Dim oFileInfo As System.IO.FileInfo

        'Validation checks - if no name is entered - throw an exception
        oFileInfo = New System.IO.FileInfo(FileFullPath)
        ' Assign the existence of the file to the return value.  
        FileExists = oFileInfo.Exists
    End Function

    Friend Function FolderExists(ByVal FolderPath As String) As Boolean
        ' **********************************************************************************
        '   Function:   FolderExists :Checks For Existence of Folder
        ' **********************************************************************************
        Dim oFileInfo As System.IO.DirectoryInfo

        'Validation checks - if no name is entered - throw an exception
        oFileInfo = New System.IO.DirectoryInfo(FolderPath)

        ' Assign the existence of the file to the return value.  
        FolderExists = oFileInfo.Exists
    End Function

    Friend Function IsFileExtensionValidDB(ByVal FileName As String, ByVal sFileExt As String) As Boolean
        ' ********************************************************************************
        '   Procedure:  IsFileExtensionValidDB
        '   Description:Check file extension of selected file name.
        '   Parameters: FileName    - string to check for valid file type
        '               sFileExt    - indicates which file type - las (Sketch) or eps (Spec Sheet)
        '   Returns:    True if the file name ends with the given extension
        '   Modification History:
        ' 
        '  You should not make changes to this procedure.
        '  
        ' ********************************************************************************
        Try
            ' Only FileName is lowercased, so sFileExt must be passed in lower case to match. On
            ' error, GeneralError is called and the function returns False.
            If FileName.ToLower.EndsWith(sFileExt) Then
                IsFileExtensionValidDB = True
            Else
                IsFileExtensionValidDB = False
            End If
        Catch ex As Exception
            ' handle first chance exception - Last Call
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        End Try
    End Function

    Friend Function IsFileExtensionValid(ByVal FileName As String) As Boolean
        ' ********************************************************************************
        '   Function IsFileExtensionValid(ByVal FileName As String) As Boolean
        '   Description: Check file extension of selected file name.
        '   Parameters:
        '   Returns:    True if the file name is valid
        '   Modification History:
        '   Date       Reason
        '   09/19/18   Support .PNG files
        ' ********************************************************************************
        If FileName.ToLower.EndsWith("bmp") Then
            IsFileExtensionValid = True
        ElseIf FileName.ToLower.EndsWith("jpg") Then
            IsFileExtensionValid = True
        ElseIf FileName.ToLower.EndsWith("jpeg") Then
            IsFileExtensionValid = True
        ElseIf FileName.ToLower.EndsWith("png") Then
            IsFileExtensionValid = True
        ElseIf FileName.ToLower.EndsWith("las") Then
            IsFileExtensionValid = True
        Else
            IsFileExtensionValid = False
        End If
    End Function

    Friend Function GetFirstLastName(ByVal sName As String, ByRef NewFirstName As String, ByRef NewLastName As String) As Boolean
        ' ********************************************************************************
        '   Procedure:  GetFirstLastName
        '   Description:This routine will parse a string if separated by a space and will retrieve the
        '               first name and the last name if available.
        '   Parameters: sName - current Edit or EmployeeID and Name concatenated
        '               NewFirstName - ByRef parameter for first name
        '               NewLastName - ByRef parameter for second name
        '   Returns:    True if the sName has been parsed.
        '   Modification History:
        ' 
        '   Date        Reason
        '   04/24/13    Enhance error handling
        ' ********************************************************************************
        Dim iPosComma As Integer = 0
        Dim iLenToComma As Integer = 0
        Dim iLenAfterComma As Integer = 0

        GetFirstLastName = False
        If sName <> "" Then
            ' Get index of first space in name
            iPosComma = sName.IndexOf(" ")
            ' A leading space (index 0) or no space returns False and leaves both ByRef outputs
            ' untouched.
            If iPosComma > 0 Then
                ' Create char array with the length of the index of the first space
                Dim ArrLastName(iPosComma - 1) As Char
                ' Create char array for the rest of sName after the space
                Dim ArrFirstName(sName.Length - (iPosComma + 2)) As Char
                ' Copy first part of sName into first array
                sName.CopyTo(0, ArrLastName, 0, iPosComma)
                ' Copy second part of sName into second array
                sName.CopyTo(iPosComma + 1, ArrFirstName, 0, sName.Length - (iPosComma + 1))
                NewFirstName = New String(ArrFirstName).Trim
                NewLastName = New String(ArrLastName).Trim
                GetFirstLastName = True
            Else
                '*** No space.  Leave names blank 
            End If
        Else
            '*** No firstname lastname string passed.  Leave names blank 
        End If
    End Function

    Friend Function DBText(ByVal origText As String) As String
        '************************************************************************
        '  Procedure: DBText
        '   Func to handle text that may contain single quotes from Oracle
        '
        '  Date      Reason
        '  09/15/06  Initial Version
        '************************************************************************

        If Trim(origText) = "" Then
            DBText = "NULL"
        Else
            DBText = "'" & Replace(origText, "'", "''") & "'"
        End If

    End Function

    Friend Function RoundQtr(ByVal Number As Double) As Double
        ' ********************************************************************************
        '   Procedure:  RoundQtr()
        '               This function will round the passed numbers to the nearest 0.25
        '   Parameters: Passed parameter - Number to be rounded
        '   Returns:    Rounded Value
        '   Modification History:
        ' 
        '   Date        Reason
        '   03/31/06    Add RoundQtr as it's not available in the Math Core VB library
        ' ********************************************************************************
        Dim RoundHlfNbr As Double
        Dim RoundIntNbr As Double
        Dim RoundQtrStep As Double
        Dim rtnValue As Double = 1.0

        ' Math.Round uses banker's rounding, so 2.5 gives 2 and falls into the round-down branch
        ' below. That branch then returns 2.5 itself.
        RoundIntNbr = Math.Round(Number)

        'This is for the items that round up (0.25 and 0.75)
        If RoundIntNbr > Number Then
            RoundHlfNbr = RoundIntNbr - 0.5
            RoundQtrStep = RoundIntNbr - 0.25
            If Number < RoundQtrStep Then
                If Math.Abs(RoundQtrStep - Number) <= Math.Abs(RoundHlfNbr - Number) Then
                    rtnValue = RoundQtrStep
                Else
                    rtnValue = RoundHlfNbr
                End If
            End If
            If Number > RoundQtrStep Then
                If Math.Abs(RoundIntNbr - Number) <= Math.Abs(Number - RoundQtrStep) Then
                    rtnValue = RoundIntNbr
                Else
                    rtnValue = RoundQtrStep
                End If
            End If
            If Number = RoundQtrStep Then
                rtnValue = RoundQtrStep
            End If
        ElseIf RoundIntNbr < Number Then
            'This is for the items that round down (0.00 and 0.50)
            RoundHlfNbr = RoundIntNbr + 0.5
            RoundQtrStep = RoundIntNbr + 0.25
            If Number > RoundQtrStep Then
                If Math.Abs(RoundHlfNbr - Number) <= Math.Abs(Number - RoundQtrStep) Then
                    rtnValue = RoundHlfNbr
                Else
                    rtnValue = RoundQtrStep
                End If
            End If
            If Number < RoundQtrStep Then
                If Math.Abs(RoundQtrStep - Number) <= Math.Abs(Number - RoundIntNbr) Then
                    rtnValue = RoundQtrStep
                Else
                    rtnValue = RoundIntNbr
                End If
            End If
            If Number = RoundQtrStep Then
                rtnValue = RoundQtrStep
            End If
        ElseIf RoundIntNbr = Number Then
            rtnValue = Math.Round(Number)
        End If

        Return rtnValue
    End Function

    Friend Function MeAndMyCaller() As String
        '************************************************************************
        ' Purpose: Returns the current sub or function name and the calling sub
        '          or function name with line number.
        '
        '  Date        Reason
        '  03/31/2020  Initial version
        '************************************************************************
        ' Create a new stacktrace
        Dim st As StackTrace = New StackTrace(True)
        ' Get the current function name
        Dim sCurrentMethod As String = st.GetFrame(0).GetMethod().Name
        ' Get the function name of the calling function
        Dim sCallingMethod As String = st.GetFrame(1).GetMethod().Name
        ' Get the line number
        Dim sLineNumber As String = " Line: " + st.GetFrame(1).GetFileLineNumber().ToString()
        ' Return function names
        MeAndMyCaller = "Method: " + sCallingMethod + Environment.NewLine + sLineNumber
    End Function
End Module
