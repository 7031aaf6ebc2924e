' Builds the designer's image galleries and keeps their captions, images and checked items in line
' with the shared style record. LoadMainStyles and LoadStyleOptions read one SQL Server Compact
' table into a DataTable. They resolve one PNG per row under a folder chosen from the garment type
' or the current navigation item. The hemline sweep and pleat style loaders add fixed items
' instead. Every loader sets the module-level sFilePath before calling AddItemToGroup, which reads
' its folder from there. Items are found again by their integer Tag rather than by position,
' through GetGalleryItemIndex, and the stored choice from GetInitialGalleryItem decides which item
' starts checked.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports System.Data.SqlServerCe

Module modDesignerDB
    ''' <summary>
    ''' Garment type name of the current design, set by LoadMainStyles. It names the Styles table
    ''' columns to read and also the image subfolder for styles.
    ''' </summary>
    Private sGarmentType As String = ""
    ''' <summary>
    ''' Image folder, ending in a backslash, that AddItemToGroup puts in front of every image name.
    ''' Each loader sets it before adding items, so a direct call to AddItemToGroup uses whatever
    ''' folder the last loader chose.
    ''' </summary>
    Private sFilePath As String = ""

    ''' <summary>
    ''' Fills the style gallery with one item per Styles row that has a value for the current
    ''' garment type, then checks the design's current style. For a garment type name G it reads the
    ''' columns G, G &amp; "Image" and G &amp; "Tags".
    ''' </summary>
    Friend Sub LoadMainStyles()

        ' The connection is never opened here. The data adapter opens and closes it around Fill,
        ' and the Finally block disposes it on every path.
        Dim PMDesignerConn As SqlCeConnection = New SqlCeConnection(gsDesignerData)

        Dim sSqlStr As String = ""
        Dim DSStyles As New DataTable
        Dim DRStyles As DataRow = Nothing
        Dim iRowCount As Integer = 0
        Dim iRows As Integer = 0
        Dim sImageFile As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1

        Try
            ' Must run first, because both the image folder and the query columns are built from
            ' this name.
            sGarmentType = GetGarmentTypeForSave(giGarmentType)
            ' For a garment type name G the folder becomes gsDesignerImagesPath & G & "\", so each
            ' garment keeps its style thumbnails apart.
            sFilePath = gsDesignerImagesPath & sGarmentType & "\"

            Dim GalleryGrp As New GalleryItemGroup

            ' Single check across the whole gallery, so picking one style clears the previous one.
            galleryStyle.Gallery.ItemCheckMode = ItemCheckMode.SingleCheck
            galleryStyle.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            Dim ImgSize As Integer = 150
            ' Every thumbnail is stretched into a 150 by 150 box whatever the PNG's own size.
            galleryStyle.Gallery.ImageSize = New Size(ImgSize, ImgSize)
            galleryStyle.Gallery.ShowItemText = True
            GalleryGrp.Caption = "Style"
            galleryStyle.Gallery.Groups.Add(GalleryGrp)

            ' Alphabetical mode sorts by the garment column itself, so the items come out ordered
            ' by caption. Otherwise rows keep the order the table returns them in.
            If gbSortAlphabet = True Then
                sSqlStr = "SELECT * FROM Styles ORDER BY " & sGarmentType
            Else
                sSqlStr = "SELECT * FROM Styles"
            End If

            Dim sdapStyles = New SqlCeDataAdapter(sSqlStr, PMDesignerConn)
            sdapStyles.Fill(DSStyles)
            iRowCount = DSStyles.Rows.Count

            ' Each pass reads the row at the running counter iRows, which is advanced once per
            ' pass in step with the loop.
            For Each DRStyles In DSStyles.Rows
                DRStyles = DSStyles.Rows(iRows)

                ' Rows with a null caption for this garment type are left out, so a style can be
                ' hidden from one garment by leaving its column null.
                If Not DBNull.Value.Equals(DRStyles(sGarmentType)) Then
                    'Create image filename string
                    If Not DBNull.Value.Equals(DRStyles(sGarmentType & "Image")) Then
                        sImageFile = CStr(DRStyles(sGarmentType & "Image"))
                    Else
                        sImageFile = "Blank"
                    End If

                    ' Also falls back to Blank when the named PNG is missing from the garment
                    ' folder, so a listed style still shows a picture as long as Blank.png is
                    ' there.
                    If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                        sImageFile = "Blank"
                    End If
                    sCaption = DRStyles(sGarmentType).ToString
                    ' A null tag makes CInt throw. The exception goes to GeneralError, leaving
                    ' only the items added so far and no initial check.
                    iTag = CInt(DRStyles(sGarmentType & "Tags"))

                    ' The tag is the style number, the same value kept in udtStyle.LStyle or
                    ' UStyle. That is how the current style is found again below.
                    AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                End If
                iRows += 1
            Next

            Dim GalleryGrpIndex As Integer

            'Set initial style
            Select Case giGarmentType
                ' Pants and skirts keep their style in LStyle; every other garment type keeps it
                ' in UStyle.
                Case gtPants, gtSkirt
                    ' Zero means no style chosen yet. It is set to 1 in the shared style record,
                    ' so style 1 becomes the default for the rest of the designer too.
                    If udtStyle.LStyle = 0 Then
                        udtStyle.LStyle = 1
                    End If
                    ' When no item carries the stored tag, GetGalleryItemIndex gives 0 and the
                    ' first item in the group is checked instead.
                    GalleryGrpIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LStyle)
                    GalleryGrp.Items(GalleryGrpIndex).Checked = True
                Case Else
                    If udtStyle.UStyle = 0 Then
                        udtStyle.UStyle = 1
                    End If
                    GalleryGrpIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UStyle)
                    GalleryGrp.Items(GalleryGrpIndex).Checked = True
            End Select


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors are reported through GeneralError with this method's name, and the gallery
            ' keeps whatever items were added before the failure.
            GeneralError(sProcName, ex)
        Finally
            ' Runs on success and failure alike, so the table and the connection are released
            ' either way.
            DSStyles.Dispose()
            PMDesignerConn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Fills one option gallery from sTableName. sColumn names the caption column, and sColumn
    ''' &amp; "Image" and sColumn &amp; "Tag" hold the image name and the tag. sGroupCaption becomes
    ''' the group title and also decides the check mode. The image folder follows the current
    ''' navigation item through GetImageSubPath. Image names gain prefixes from the garment type,
    ''' navigation page and neckline before the file check.
    ''' </summary>
    Friend Sub LoadStyleOptions(ByVal GalleryCtrl As GalleryControl, ByVal sTableName As String, ByVal sGroupCaption As String, ByVal sColumn As String)

        Dim PMDesignerConn As SqlCeConnection = New SqlCeConnection(gsDesignerData)

        Dim sSqlStr As String = ""
        Dim DSOptions As New DataTable
        Dim DROptions As DataRow = Nothing
        Dim iRowCount As Integer = 0
        Dim iRows As Integer = 0
        Dim sImageFile As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1
        Dim imgSizeH As Integer = 0
        Dim imgSizeW As Integer = 0

        Try
            ' The folder depends on gsCurrentNav, so that must already name the page being loaded.
            ' An unlisted page gives an empty subfolder and leaves only the images root with a
            ' trailing backslash.
            sFilePath = gsDesignerImagesPath & GetImageSubPath() & "\"

            imgSizeH = 150

            imgSizeW = 150

            Dim GalleryGrp As New GalleryItemGroup
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(imgSizeW, imgSizeH)
            GalleryCtrl.Gallery.ShowItemText = True

            ' Pleats, yokes and belts are independent on/off switches, so several items in the
            ' group may be checked at once. Every other option allows one checked item in the
            ' group.
            Select Case sGroupCaption
                Case "Pleats", "Yokes", "Belts"
                    GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.MultipleInGroup
                Case Else
                    GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup
            End Select

            GalleryGrp.Caption = sGroupCaption
            GalleryCtrl.Gallery.Groups.Add(GalleryGrp)

            ' Table and column names are joined straight into the SQL text, so both must be
            ' identifiers that exist in the designer database.
            If gbSortAlphabet = True Then
                sSqlStr = "SELECT * FROM " & sTableName & " ORDER BY " & sColumn
            Else
                sSqlStr = "SELECT * FROM " & sTableName
            End If

            Dim sdapOptions = New SqlCeDataAdapter(sSqlStr, PMDesignerConn)
            ' Fill adds one DataRow per result row, so an empty table leaves the group with no
            ' items.
            sdapOptions.Fill(DSOptions)
            iRowCount = DSOptions.Rows.Count

            For Each DROptions In DSOptions.Rows
                DROptions = DSOptions.Rows(iRows)

                ' Rows with a null caption never reach the gallery.
                If Not DBNull.Value.Equals(DROptions(sColumn)) Then
                    'Create image filename string
                    If Not DBNull.Value.Equals(DROptions(sColumn & "Image")) Then
                        sImageFile = CStr(DROptions(sColumn & "Image"))
                    Else
                        sImageFile = "Blank"
                    End If

                    ' Image sets are drawn per garment family, so the stored name gets that
                    ' family's prefix. For example, a dress on the Pleats page with a stored name
                    ' X looks for DressX.png in the Components folder. Pages not listed here use
                    ' the stored name as it is.
                    Select Case giGarmentType
                        Case gtSloper
                            ' For slopers the prefix follows the fitting style text rather than
                            ' the garment type, and only on the Waist Fit page.
                            Select Case gsCurrentNav
                                Case "Waist Fit"
                                    Select Case udtStyleText.UStyle
                                        Case "Fitting Top"
                                            sImageFile = "Top" & sImageFile
                                        Case "Fitting Skirt"
                                            sImageFile = "SkirtWaist" & sImageFile
                                        Case "Fitting Pants"
                                            sImageFile = "PantWaist" & sImageFile
                                    End Select
                            End Select

                        ' Pants and skirts only add a prefix on the Waist Fit page.
                        Case gtPants
                            Select Case gsCurrentNav
                                Case "Waist Fit"
                                    sImageFile = "Pant" & sImageFile
                            End Select

                        Case gtSkirt
                            Select Case gsCurrentNav
                                Case "Waist Fit"
                                    sImageFile = "Skirt" & sImageFile
                            End Select

                        Case gtDress
                            Select Case gsCurrentNav
                                ' These dress pages share the dress image set, while Skirt Length
                                ' uses the skirt set instead.
                                Case "Pleats", "Waist Fit", "Front Darts", "Back Darts", "Panel Style", "Inset Panel Style", "Train Style",
                                     "Bodice Length", "Number of Tiers", "Number of Flounces", "Number of Chevrons", "Inset Hem Style"
                                    sImageFile = "Dress" & sImageFile

                                Case "Skirt Length"
                                    sImageFile = "Skirt" & sImageFile

                                Case "Collar Roll Type"
                                    ' Neckline 12 has its own shawl image set for collar roll
                                    ' types. Other necklines keep the plain name.
                                    If udtStyle.FNeckline = 12 Then
                                        sImageFile = "Shawl" & sImageFile
                                    End If
                            End Select

                        Case gtJumpsuit
                            Select Case gsCurrentNav
                                Case "Waist Fit"
                                    sImageFile = "Jumpsuit" & sImageFile
                                Case "Front Darts", "Back Darts", "Number Front Torso Darts", "Number Back Torso Darts"
                                    ' On dart pages the jumpsuit image depends on the upper
                                    ' length. Lengths 1, 2 and 3 each have their own prefix, and 0
                                    ' uses the general jumpsuit prefix. Any other value leaves the
                                    ' name unprefixed.
                                    Select Case udtStyle.ULength
                                        Case 1 'Waist
                                            sImageFile = "JumpsuitWaist" & sImageFile
                                        Case 2 'Midriff
                                            sImageFile = "JumpsuitMidriff" & sImageFile
                                        Case 3 'Empire
                                            sImageFile = "JumpsuitEmpire" & sImageFile
                                        Case 0
                                            sImageFile = "Jumpsuit" & sImageFile
                                    End Select
                                Case "Bodice Length", "Panel Style", "Inset Panel Style"
                                    sImageFile = "Jumpsuit" & sImageFile

                                ' Jumpsuit hemlines reuse the pant hemline images.
                                Case "Hemline"
                                    sImageFile = "Pant" & sImageFile

                                Case "Collar Roll Type"
                                    If udtStyle.FNeckline = 12 Then
                                        sImageFile = "Shawl" & sImageFile
                                    End If
                            End Select

                        Case gtTop
                            Select Case gsCurrentNav
                                ' Tops add the Top prefix on these pages and on Integrated Pocket,
                                ' and the shawl prefix for collar roll types with neckline 12.
                                Case "Waist Fit", "Pleats", "Hem Shape", "Panel Style", "Inset Panel Style", "Hemline Treatment", "Train Style"
                                    sImageFile = "Top" & sImageFile
                                Case "Collar Roll Type"
                                    If udtStyle.FNeckline = 12 Then
                                        sImageFile = "Shawl" & sImageFile
                                    End If
                                Case "Integrated Pocket"
                                    sImageFile = "Top" & sImageFile
                            End Select
                    End Select

                    'Add correct style
                    Select Case gsCurrentNav
                        ' Collar images are drawn per neckline, so the listed collar names gain a
                        ' neckline prefix. With FNeckline 28, a stored CollarShirt becomes
                        ' JeweledVeeCollarShirt. With 3 or 16 it becomes VNeckCollarShirt. Names
                        ' outside the lists, and all other necklines, keep the plain name.
                        Case "Collar Style"
                            Select Case udtStyle.FNeckline
                                ' Each test compares against an unprefixed name, and a match adds
                                ' a prefix that no later test in the list can match, so at most
                                ' one prefix is added.
                                Case 28
                                    If sImageFile = "CollarNone" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarBowTie" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarConvertible" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarDarted" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarFlat" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarFlounce" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarGathered" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarKnitBand" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarMandarin" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarNehru" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarPleated" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarPeterPan" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarRuffle" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarScalloped" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarShirt" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarSport" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarSquare" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarStandFall" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarWingTip" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                    If sImageFile = "CollarWrappedTie" Then
                                        sImageFile = "JeweledVee" & sImageFile
                                    End If
                                ' This list is not the same as the one above. It adds
                                ' CollarBinding, CollarHenley and CollarRibbing, and leaves out
                                ' names such as CollarBowTie and CollarPeterPan.
                                Case 3, 16
                                    If sImageFile = "CollarNone" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarBinding" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarConvertible" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarFlounce" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarHenley" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarMandarin" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarNehru" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarRibbing" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarRuffle" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarShirt" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarStandFall" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                                    If sImageFile = "CollarWingTip" Then
                                        sImageFile = "VNeck" & sImageFile
                                    End If
                            End Select
                    End Select

                    ' The file check comes after every prefix. A prefixed image that is missing
                    ' therefore falls back to Blank, not to the unprefixed name.
                    If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                        sImageFile = "Blank"
                    End If
                    sCaption = DROptions(sColumn).ToString()
                    ' Option tables use a singular Tag column, unlike the Tags column of the
                    ' Styles table.
                    iTag = CInt(DROptions(sColumn & "Tag"))

                    ' A tag of -1 keeps a row in the table but out of the gallery.
                    If iTag <> -1 Then
                        AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                    End If
                End If
                iRows += 1
            Next

            'Set initial style
            Dim iItemTag As Integer = GetInitialGalleryItem(sColumn)
            ' The stored choice for sColumn is turned into a position here. Only the YokeSeam case
            ' and the default case use that position to check an item.
            Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)

            ' Toggle groups get captions showing each switch's state instead of a checked item.
            ' Other options check the item whose tag matches the stored value.
            Select Case sColumn
                Case "Pleats"
                    ' Tops, dresses and skirts relabel all five pleat items. For other garment
                    ' types the captions stay as read from the table.
                    Select Case giGarmentType
                        Case gtTop, gtDress
                            ' Tags 1 to 5 are the five pleat switches, from center front box pleat
                            ' through back kick pleat, as mapped in ChangePleatCaptions.
                            ChangePleatCaptions(GalleryGrp, 1)
                            ChangePleatCaptions(GalleryGrp, 2)
                            ChangePleatCaptions(GalleryGrp, 3)
                            ChangePleatCaptions(GalleryGrp, 4)
                            ChangePleatCaptions(GalleryGrp, 5)
                        Case gtSkirt
                            ChangePleatCaptions(GalleryGrp, 1)
                            ChangePleatCaptions(GalleryGrp, 2)
                            ChangePleatCaptions(GalleryGrp, 3)
                            ChangePleatCaptions(GalleryGrp, 4)
                            ChangePleatCaptions(GalleryGrp, 5)
                    End Select
                Case "Yokes"
                    ' Tag 1 is the front yoke and tag 2 the back yoke. Both captions and images
                    ' are reset from the style flags.
                    ChangeYokeCaptions(GalleryGrp, 1)
                    ChangeYokeCaptions(GalleryGrp, 2)
                    ' A sundress cannot take a back yoke, so the tag 2 item stays listed but
                    ' disabled.
                    If udtStyleText.UStyle = "Sundress" Then
                        SetGalleryItemEnabled(GalleryGrp, 2, False)
                    End If
                Case "YokeSeam"
                    ' For a sundress all five yoke seam items, tags 1 to 5, are disabled, yet the
                    ' stored choice is still checked below.
                    If udtStyleText.UStyle = "Sundress" Then
                        SetGalleryItemEnabled(GalleryGrp, 1, False)
                        SetGalleryItemEnabled(GalleryGrp, 3, False)
                        SetGalleryItemEnabled(GalleryGrp, 4, False)
                        SetGalleryItemEnabled(GalleryGrp, 2, False)
                        SetGalleryItemEnabled(GalleryGrp, 5, False)
                    End If
                    If GalleryGrp.Items(iIndex) IsNot Nothing Then
                        GalleryGrp.Items(iIndex).Checked = True
                    End If
                Case "Belts"
                    ' Tag 1 is the front belt and tag 2 the back belt.
                    ChangeBeltsCaptions(GalleryGrp, 1)
                    ChangeBeltsCaptions(GalleryGrp, 2)
                Case "Ruching"
                    ' Ruching captions go to the first group of galleryOptions2, not to the group
                    ' just built. That gallery must already hold a group with a tag 1 item.
                    GalleryGrp = galleryOptions2.Gallery.Groups(0)
                    ChangeRuchingCaptions(GalleryGrp, 1)
                Case Else
                    ' Checks the item matching the stored value, or the first item when none
                    ' matches.
                    If GalleryGrp.Items(iIndex) IsNot Nothing Then
                        GalleryGrp.Items(iIndex).Checked = True
                    End If
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            DSOptions.Dispose()
            PMDesignerConn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Maps the current navigation page to the image subfolder for its options. Pant pages of pants
    ''' and jumpsuits share Pants. Dart pages use DartsJumpsuits for jumpsuits and Darts otherwise.
    ''' Waist Fit uses Hemlines for pants and Components for every other garment. Any page not
    ''' listed yields an empty name.
    ''' </summary>
    Private Function GetImageSubPath() As String
        GetImageSubPath = ""
        Select Case gsCurrentNav
            Case "Pant Style", "Pant Leg Style", "Skort Panel"
                GetImageSubPath = "Pants"
            Case "Jumpsuit Pant Leg Style", "Jumpsuit Pant Style"
                GetImageSubPath = "Pants"
            Case "Front Closure", "Back Closure", "Closure"
                GetImageSubPath = "Closures"
            Case "Front Darts", "Back Darts", "Number Front Torso Darts", "Number Back Torso Darts", "Number Front Waist Darts", "Number Back Waist Darts"
                Select Case giGarmentType
                    Case gtJumpsuit
                        GetImageSubPath = "DartsJumpsuits"
                    Case Else
                        GetImageSubPath = "Darts"
                End Select
            Case "Front Neckline", "Back Neckline"
                GetImageSubPath = "Necklines"
            Case "Hemline Sweep", "Hem Shape", "Hemline Treatment", "Wrap Shape", "Train Style", "Train Waist", "Train Hem", "Hemline"
                GetImageSubPath = "Hemlines"
            Case "Sleeve Style", "Sleeve Length", "Sleeve Underarm Seam", "Sleeve Hemline Shape", "Raglan Sleeve Style", "Sleeve Cuff", "Sleeve Placket"
                GetImageSubPath = "Sleeves"
            Case "Collar Style", "Lapel Style", "Lapel Shape", "Lapel Notch Shape", "Shawl Collar Style", "Shawl Notch Shape"
                GetImageSubPath = "Collars"
            Case "Integrated Pocket"
                GetImageSubPath = "Pockets"
            Case "Waist Fit"
                Select Case giGarmentType
                    Case gtPants
                        GetImageSubPath = "Hemlines"
                    Case Else
                        GetImageSubPath = "Components"
                End Select
            ' These component pages share one folder regardless of garment type.
            Case "Midriff Style", "Center Back Style", "Waistline", "Length", "Pleats",
                    "Kimono/Dolman Underarm Style", "Peplum Style", "Panel Style", "Inset Panel Style", "Belt Style"
                GetImageSubPath = "Components"
            Case "Jacket Length", "Sheath Length", "Pant Length", "Skirt Length", "Bodice Length"
                GetImageSubPath = "Lengths"
            Case "Skirt Style", "Skirt Yoke Style", "Number of Gores", "Number of Tiers", "Number of Flounces", "Inset Hem Style", "Number of Chevrons", "Dress Skirt Style"
                GetImageSubPath = "Skirts"
            Case "Yokes", "Yoke Seam", "Yoke Style"
                GetImageSubPath = "Yokes"
            Case "Front Waist Style", "Back Waist Style"
                GetImageSubPath = "Dresses"
            Case Else
                GetImageSubPath = ""
        End Select
    End Function

    ''' <summary>
    ''' Adds one item only when sImageName plus .png exists in the folder held in sFilePath;
    ''' otherwise nothing is added. If even Blank.png is missing, the row simply does not appear.
    ''' The tag is stored on the item so GetGalleryItemIndex and the Set routines can find it later.
    ''' </summary>
    Friend Sub AddItemToGroup(ByVal GalleryGrp As GalleryItemGroup, ByVal sImageName As String, ByVal sImageTitle As String, ByVal iTag As Integer, ByVal bEnabled As Boolean)
        Dim GallItem As GalleryItem = Nothing
        Dim thisImage As Image = Nothing
        Dim sDescription As String = ""

        If System.IO.File.Exists(sFilePath & sImageName & ".png") Then
            ' The image is read from the file's full path, and the item's description is always
            ' empty.
            thisImage = Image.FromFile(IO.Path.GetFullPath(sFilePath & sImageName & ".png"))

            GallItem = New GalleryItem(thisImage, sImageTitle, sDescription)
            GallItem.Tag = iTag

            GalleryGrp.Items.Add(New GalleryItem(GallItem))
        End If

    End Sub

    ''' <summary>
    ''' Returns the field of the shared style record that holds the current choice for an option
    ''' column, used to decide which item to check. Several columns share a field. Closure and
    ''' LClosure both read LClosure. NumTiers and NumFlounces read NumTiers. DartStyle and
    ''' PantyStyleline read LDarts. PantStyle and SkirtStyle read LStyle.
    ''' </summary>
    Friend Function GetInitialGalleryItem(ByVal sColumn As String) As Integer
        ' Assigning Nothing to an Integer result makes it 0. That is what unlisted columns return,
        ' and length columns for garment types not named in that branch.
        GetInitialGalleryItem = Nothing

        Select Case sColumn
            Case "FNeck"
                GetInitialGalleryItem = udtStyle.FNeckline

            Case "BNeck"
                GetInitialGalleryItem = udtStyle.BNeckline

            Case "FDarts"
                GetInitialGalleryItem = udtStyle.FDarts

            Case "BDarts"
                GetInitialGalleryItem = udtStyle.BDarts

            Case "NumFWaistDarts"
                GetInitialGalleryItem = udtStyle.NumFWaistDarts

            Case "NumBWaistDarts"
                GetInitialGalleryItem = udtStyle.NumBWaistDarts

            Case "NumFTorsoDarts"
                GetInitialGalleryItem = udtStyle.NumFTorsoDarts

            Case "NumBTorsoDarts"
                GetInitialGalleryItem = udtStyle.NumBTorsoDarts

            Case "ULength"
                GetInitialGalleryItem = udtStyle.ULength

            Case "UClosure"
                GetInitialGalleryItem = udtStyle.UClosure

            Case "LClosure"
                GetInitialGalleryItem = udtStyle.LClosure

            Case "BClosure"
                GetInitialGalleryItem = udtStyle.BClosure

            Case "Closure"
                GetInitialGalleryItem = udtStyle.LClosure

            Case "PeplumStyle"
                GetInitialGalleryItem = udtStyle.PeplumStyle

            Case "MidriffStyle"
                GetInitialGalleryItem = udtStyle.MidriffStyle

            Case "StraplessStyleline"
                GetInitialGalleryItem = udtStyle.Styleline

            Case "FWaistStyle"
                GetInitialGalleryItem = udtStyle.FWaistStyle

            Case "BWaistStyle"
                GetInitialGalleryItem = udtStyle.BWaistStyle

            Case "FDartStyle"
                GetInitialGalleryItem = udtStyle.FDartShape

            Case "BDartStyle"
                GetInitialGalleryItem = udtStyle.BDartShape

            Case "DartStyle"
                GetInitialGalleryItem = udtStyle.LDarts

            Case "CbStyle"
                GetInitialGalleryItem = udtStyle.CbBackStyle

            Case "HemSweep"
                GetInitialGalleryItem = udtStyle.HemlineSweep

            Case "Waistline"
                GetInitialGalleryItem = udtStyle.LWaist

            Case "WaistFit"
                GetInitialGalleryItem = udtStyle.WaistFit

            Case "YokeSkirt"
                GetInitialGalleryItem = udtStyle.LYoke

            Case "NumTiers", "NumFlounces"
                GetInitialGalleryItem = udtStyle.NumTiers

            Case "NumGores"
                GetInitialGalleryItem = udtStyle.NumGores

            Case "InsetHem"
                GetInitialGalleryItem = udtStyle.InsetPleats

            Case "HemShape"
                GetInitialGalleryItem = udtStyle.HemShape

            Case "Hemline"
                ' Pants and jumpsuits keep their hem choice in PantsHemline, other garments in
                ' HemlineTreatment.
                Select Case giGarmentType
                    Case gtJumpsuit, gtPants
                        GetInitialGalleryItem = udtStyle.PantsHemline
                    Case Else
                        GetInitialGalleryItem = udtStyle.HemlineTreatment
                End Select

            Case "YokeSeam"
                GetInitialGalleryItem = udtStyle.YokeSeam

            Case "YokeStyle"
                GetInitialGalleryItem = udtStyle.YokeStyle

            Case "Flounce"
                GetInitialGalleryItem = udtStyle.SkirtFlounce

            Case "WrapShape"
                GetInitialGalleryItem = udtStyle.SkirtWrapShape

            Case "TrainStyle"
                GetInitialGalleryItem = udtStyle.TrainStyle

            Case "TrainWaist"
                GetInitialGalleryItem = udtStyle.TrainWaist

            Case "TrainHem"
                GetInitialGalleryItem = udtStyle.TrainHemline

            Case "LeotardLegStyle", "LegStyle"
                GetInitialGalleryItem = udtStyle.LeotardLegStyle
            Case "PantyStyle"
                GetInitialGalleryItem = udtStyle.PantyStyle

            Case "PantyStyleline"
                GetInitialGalleryItem = udtStyle.LDarts
            Case "PantStyle", "SkirtStyle"
                GetInitialGalleryItem = udtStyle.LStyle

            Case "PantLegStyle"
                GetInitialGalleryItem = udtStyle.PantLegStyle
            Case "SkortPanel"
                ' The skort panel always starts at 0, which resolves to the first item unless some
                ' item is tagged 0.
                GetInitialGalleryItem = 0

            Case "IntegratedPocket"
                GetInitialGalleryItem = udtStyle.LPocket

            ' Length columns read the field for the garment family. Tops, jackets and sheaths use
            ' SheathLenOption. Dresses and skirts use SkirtLenOption. Jumpsuits and pants use
            ' PantLenOption.
            Case "Length", "PantLength", "SkirtLength", "BlouseLength", "SheathLength", "JacketLength"
                Select Case giGarmentType
                    Case gtTop, gtJacket, gtSheath
                        GetInitialGalleryItem = udtStyle.SheathLenOption
                    Case gtDress, gtSkirt
                        GetInitialGalleryItem = udtStyle.SkirtLenOption
                    Case gtJumpsuit, gtPants
                        GetInitialGalleryItem = udtStyle.PantLenOption
                End Select

            Case "SleeveStyle"
                GetInitialGalleryItem = udtStyle.SleeveStyle

            Case "SleeveSeam"
                GetInitialGalleryItem = udtStyle.SleeveSeam

            Case "SleeveHemShape"
                GetInitialGalleryItem = udtStyle.SleeveHemShape

            Case "SleeveCuff"
                GetInitialGalleryItem = udtStyle.SleeveCuff

            Case "SleeveRaglan"
                GetInitialGalleryItem = udtStyle.RaglanStyle

            Case "SleevePlacket"
                GetInitialGalleryItem = udtStyle.SleevePlacket

            Case "SleeveLenOption"
                GetInitialGalleryItem = udtStyle.SleeveLenOption

            Case "CollarStyle"
                GetInitialGalleryItem = udtStyle.CollarStyle

            Case "CollarStyleline"
                GetInitialGalleryItem = udtStyle.CollarStyleLine
            Case "CollarShawlType"
                GetInitialGalleryItem = udtStyle.ShawlType
            Case "CollarShawlNotch", "CollarNotchShape"
                GetInitialGalleryItem = udtStyle.NotchShape
            Case "CollarRollType"
                GetInitialGalleryItem = udtStyle.CollarRollType

            Case "CollarLapelStyle"
                GetInitialGalleryItem = udtStyle.LapelStyle

            Case "CollarLapelShape"
                GetInitialGalleryItem = udtStyle.LapelShape

            Case "Linings"
                GetInitialGalleryItem = udtStyle.Lining

            Case "PanelStyle"
                GetInitialGalleryItem = udtStyle.PanelStyle

            Case "InsetPanel"
                GetInitialGalleryItem = udtStyle.InsetPanel

            Case Else

        End Select

    End Function

    ''' <summary>
    ''' Returns the position of the first item whose Tag, converted with CInt, equals iItemTag. For
    ''' example, items tagged 3, 5 and 1 give position 1 for tag 5. When no tag matches, or the
    ''' group is empty, the result stays 0, so callers that index Items with it land on the first
    ''' item.
    ''' </summary>
    Friend Function GetGalleryItemIndex(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer) As Integer
        GetGalleryItemIndex = Nothing
        Dim iPos As Integer = 0
        Dim iRowCount As Integer = 0
        iRowCount = GalleryGrp.Items.Count

        For iPos = 0 To iRowCount - 1

            If CInt(GalleryGrp.Items(iPos).Tag) = iItemTag Then
                GetGalleryItemIndex = iPos
                Exit Function
            End If
        Next

    End Function

    ''' <summary>
    ''' Searches by tag like GetGalleryItemIndex and sets the Visible flag of the first match from
    ''' bSelected. Without a matching tag the group is unchanged.
    ''' </summary>
    Friend Sub SetGalleryItemSelected(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer, ByVal bSelected As Boolean)
        Dim iPos As Integer = 0
        Dim iRowCount As Integer = 0
        iRowCount = GalleryGrp.Items.Count

        For iPos = 0 To iRowCount - 1

            If CInt(GalleryGrp.Items(iPos).Tag) = iItemTag Then
                GalleryGrp.Items(iPos).Visible = bSelected
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Shows or hides only the first item carrying the tag. If no item matches, nothing changes.
    ''' </summary>
    Friend Sub SetGalleryItemVisible(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer, ByVal bVisible As Boolean)
        Dim iPos As Integer = 0
        Dim iRowCount As Integer = 0
        iRowCount = GalleryGrp.Items.Count

        For iPos = 0 To iRowCount - 1

            If CInt(GalleryGrp.Items(iPos).Tag) = iItemTag Then
                GalleryGrp.Items(iPos).Visible = bVisible
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Enables or disables only the first item carrying the tag. The item stays in the group either
    ''' way.
    ''' </summary>
    Friend Sub SetGalleryItemEnabled(ByVal GalleryGrp As GalleryItemGroup, ByVal iItemTag As Integer, ByVal bEnabled As Boolean)
        Dim iPos As Integer = 0
        Dim iRowCount As Integer = 0
        iRowCount = GalleryGrp.Items.Count

        For iPos = 0 To iRowCount - 1

            If CInt(GalleryGrp.Items(iPos).Tag) = iItemTag Then
                GalleryGrp.Items(iPos).Enabled = bEnabled
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads the width and height for one style option of the current garment type from the
    ''' ImageSizes table, using the first matching row. The ByRef sizes are only overwritten by
    ''' non-null columns. The caller's values therefore stand as defaults when no row matches or a
    ''' column is null.
    ''' </summary>
    Private Sub GetImageSizes(ByVal sGroup As String, ByRef iImgSizeW As Integer, ByRef iImgSizeH As Integer)
        Dim PMDesignerConn As SqlCeConnection = New SqlCeConnection(gsDesignerData)

        Dim sSqlStr As String = ""
        Dim DSImgSizes As New DataTable
        Dim DRImgSizes As DataRow

        Try
            ' The garment type number is joined into the text, while the option name goes in as a
            ' parameter.
            sSqlStr = "SELECT * FROM ImageSizes WHERE GarmentType = " & giGarmentType & " AND StyleOption = @StyleOption"

            Dim sdapImgSizes As SqlCeDataAdapter = New SqlCeDataAdapter(sSqlStr, PMDesignerConn)
            ' A Nothing group name is sent as an empty string.
            sdapImgSizes.SelectCommand.Parameters.AddWithValue("@StyleOption", If(sGroup, ""))
            sdapImgSizes.Fill(DSImgSizes)

            If DSImgSizes.Rows.Count = 0 Then
                Exit Sub
            End If

            DRImgSizes = DSImgSizes.Rows(0)

            If Not DBNull.Value.Equals(DRImgSizes("ImgWidth")) Then
                iImgSizeW = CInt(DRImgSizes("ImgWidth"))
            End If
            If Not DBNull.Value.Equals(DRImgSizes("ImgHeight")) Then
                iImgSizeH = CInt(DRImgSizes("ImgHeight"))
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            DSImgSizes.Dispose()
            PMDesignerConn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the picture of the item tagged iItemTag with the file sImageName, which must
    ''' include its extension. The file is taken from the folder for the current navigation page. A
    ''' missing file leaves the old picture in place.
    ''' </summary>
    Friend Sub ChangeGroupImages(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal sImageName As String, ByVal iItemTag As Integer)
        ' This local folder hides the module's sFilePath. It is worked out afresh from
        ' gsCurrentNav and leaves the module field as it was.
        Dim sFilePath As String = gsDesignerImagesPath & GetImageSubPath() & "\"
        Dim thisImage As Image

        ' With no matching tag the index is 0, so the first item's picture is the one replaced.
        Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)

        If System.IO.File.Exists(sFilePath & sImageName) Then
            thisImage = Image.FromFile(IO.Path.GetFullPath(sFilePath & sImageName))

            If System.IO.File.Exists(sFilePath & sImageName) Then
                Dim oldImage As Image = GalleryGrp.Items(iIndex).ImageOptions.Image
                GalleryGrp.Items(iIndex).ImageOptions.Image = thisImage
                ' The previous image is disposed once detached, unless it is the very object just
                ' assigned, so its bitmap is released.
                If oldImage IsNot Nothing AndAlso oldImage IsNot thisImage Then
                    oldImage.Dispose()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the caption of a pleat switch item from the matching style flag. Tag 1 is the center
    ''' front box pleat, 2 the center back box pleat, 3 the side seam box pleat, 4 the front kick
    ''' pleat and 5 the back kick pleat. Other tags change nothing, and the images stay as loaded.
    ''' </summary>
    Friend Sub ChangePleatCaptions(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer)
        Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)

        Select Case iItemTag
            Case 1
                If udtStyle.CFBoxPleat = True Then
                    GalleryGrp.Items(iIndex).Caption = "Center Front ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Center Front OFF"
                End If

            Case 2
                If udtStyle.CbBoxPleat = True Then
                    GalleryGrp.Items(iIndex).Caption = "Center Back ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Center Back OFF"
                End If

            Case 3
                If udtStyle.SsBoxPleat = True Then
                    GalleryGrp.Items(iIndex).Caption = "Sideseam ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Sideseam OFF"
                End If

            Case 4
                If udtStyle.FKickPleat = True Then
                    GalleryGrp.Items(iIndex).Caption = "Front Kick Pleat ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Front Kick Pleat OFF"
                End If

            Case 5
                If udtStyle.BKickPleat = True Then
                    GalleryGrp.Items(iIndex).Caption = "Back Kick Pleat ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Back Kick Pleat OFF"
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Sets the front (tag 1) and back (tag 2) yoke items ON or OFF from FYoke and BYoke and swaps
    ''' in the matching image, so the picture follows the switch. Images come from the folder of the
    ''' current page, which for Yokes is the Yokes folder.
    ''' </summary>
    Friend Sub ChangeYokeCaptions(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer)
        Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        Dim sImageName As String = ""

        Select Case iItemTag
            Case 1
                If udtStyle.FYoke = True Then
                    GalleryGrp.Items(iIndex).Caption = "Front Yoke ON"
                    sImageName = "YokeArmscyeStraight.png"
                    ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
                Else
                    GalleryGrp.Items(iIndex).Caption = "Front Yoke OFF"
                    sImageName = "YokeFrontOff.png"
                    ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
                End If

            Case 2
                If udtStyle.BYoke = True Then
                    GalleryGrp.Items(iIndex).Caption = "Back Yoke ON"
                    sImageName = "YokeArmscyeStraightBack.png"
                    ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
                Else
                    GalleryGrp.Items(iIndex).Caption = "Back Yoke OFF"
                    sImageName = "YokeBackOff.png"
                    ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Sets the ruching item's caption and picture from the Ruching flag and the inset panel
    ''' position. The image name is the garment family, then Inset, then Side or Front, with Ruched
    ''' added when ruching is on. For a dress with ruching on and InsetPanel 2 that gives
    ''' DressInsetSideRuched.png. Only tops, dresses and jumpsuits get a family prefix.
    ''' </summary>
    Friend Sub ChangeRuchingCaptions(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer)
        Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        Dim sImageName As String = ""
        Dim sGarmentName As String = ""

        Select Case giGarmentType
            Case gtTop
                sGarmentName = "Top"
            Case gtDress
                sGarmentName = "Dress"
            Case gtJumpsuit
                sGarmentName = "Jumpsuit"
        End Select

        If udtStyle.Ruching = True Then
            GalleryGrp.Items(iIndex).Caption = "Ruching ON"
            ' InsetPanel 2 selects the side images; any other value, including 0, selects the
            ' front images.
            Select Case udtStyle.InsetPanel
                Case 2 'Side
                    sImageName = sGarmentName & "InsetSideRuched.png"
                Case Else 'Front
                    sImageName = sGarmentName & "InsetFrontRuched.png"
            End Select
            ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
        Else
            GalleryGrp.Items(iIndex).Caption = "Ruching OFF"
            Select Case udtStyle.InsetPanel
                Case 2 'Side
                    sImageName = sGarmentName & "InsetSide.png"
                Case Else 'Front
                    sImageName = sGarmentName & "InsetFront.png"
            End Select
            ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
        End If

    End Sub

    ''' <summary>
    ''' Sets the front (tag 1) and back (tag 2) belt items ON or OFF from BeltedFront and BeltedBack
    ''' and swaps their pictures. The front OFF state shows PeplumStraight.png.
    ''' </summary>
    Friend Sub ChangeBeltsCaptions(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer)
        Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        Dim sImageName As String = ""

        Select Case iItemTag
            Case 1
                If udtStyle.BeltedFront = True Then
                    GalleryGrp.Items(iIndex).Caption = "Front Belt ON"
                    sImageName = "FrontBeltOn.png"
                    ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
                Else
                    GalleryGrp.Items(iIndex).Caption = "Front Belt OFF"
                    sImageName = "PeplumStraight.png"
                    ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
                End If

            Case 2
                If udtStyle.BeltedBack = True Then
                    GalleryGrp.Items(iIndex).Caption = "Back Belt ON"
                    sImageName = "BackBeltOn.png"
                    ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
                Else
                    GalleryGrp.Items(iIndex).Caption = "Back Belt OFF"
                    sImageName = "BackBeltOff.png"
                    ChangeGroupImages(GalleryGrp, sImageName, iItemTag)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Builds the hemline sweep gallery from fixed items rather than a table. Tops and jackets get
    ''' Straight (tag 1) and Flared (tag 2), and dresses also get Tapered (tag 3). The image set
    ''' follows WaistFit: 3 uses the Unfitted images, 2 the SemiFitted images, and any other value
    ''' the Fitted images. Other garment types get an empty group.
    ''' </summary>
    Friend Sub LoadHemlineSweepStyleOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)
        Dim sImageFile As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1
        Dim imgSizeH As Integer = 0
        Dim imgSizeW As Integer = 0
        Dim sGrpCaption As String = "Hemline Sweep"

        Try
            ' Set before any item is added, because AddItemToGroup reads the module field. On the
            ' Hemline Sweep page this is the Hemlines folder.
            sFilePath = gsDesignerImagesPath & GetImageSubPath() & "\"

            imgSizeH = 150

            imgSizeW = 150

            Dim GalleryGrp As New GalleryItemGroup
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(imgSizeW, imgSizeH)
            GalleryCtrl.Gallery.ShowItemText = True
            ' Sweep choices are exclusive, so only one item in the group can be checked.
            GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup
            GalleryGrp.Caption = sGrpCaption
            GalleryCtrl.Gallery.Groups.Add(GalleryGrp)

            ' For example, a dress with WaistFit 2 adds DressSemiFittedStraight,
            ' DressSemiFittedFlared and DressSemiFittedTapered, each replaced by Blank when its
            ' PNG is missing.
            Select Case giGarmentType
                Case gtTop, gtJacket
                    Select Case udtStyle.WaistFit
                        Case 3 'Loose
                            sImageFile = "TopUnfittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "TopUnfittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                        Case 2 'Semi
                            sImageFile = "TopSemiFittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "TopSemiFittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                        Case Else 'Fitted
                            sImageFile = "TopFittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "TopFittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                    End Select


                Case gtDress
                    Select Case udtStyle.WaistFit
                        Case 3 'Loose
                            sImageFile = "DressUnfittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "DressUnfittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "DressUnfittedTapered"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                        Case 2 'Semi
                            sImageFile = "DressSemiFittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "DressSemiFittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "DressSemiFittedTapered"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                        Case Else 'Fitted
                            sImageFile = "DressFittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "DressFittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "DressFittedTapered"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                    End Select
            End Select


            'Set initial style
            Dim iItemTag As Integer = GetInitialGalleryItem(sColumn)
            Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)

            ' Checks the stored sweep, or the first item when the stored value is not one of the
            ' added tags.
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            ' No Finally block is needed here, because no connection or table is opened.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the pleat style gallery from fixed items in the same way, but WaistFit 3 is the only
    ''' special fit: semi-fitted and fitted share the Fitted images. Tops and jackets get Straight
    ''' and Flared; dresses and sheaths also get Tapered. For a loose dress all three items use the
    ''' plain Dress image, so they differ only by caption and tag.
    ''' </summary>
    Friend Sub LoadPleatStyleOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)
        Dim sImageFile As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1
        Dim imgSizeH As Integer = 0
        Dim imgSizeW As Integer = 0
        Dim sGrpCaption As String = "Pleats"

        Try
            ' The Pleats page maps to the Components folder, which AddItemToGroup then reads
            ' through sFilePath.
            sFilePath = gsDesignerImagesPath & GetImageSubPath() & "\"

            imgSizeH = 150

            imgSizeW = 150

            Dim GalleryGrp As New GalleryItemGroup
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(imgSizeW, imgSizeH)
            GalleryCtrl.Gallery.ShowItemText = True
            ' One checked item per group here, unlike the Pleats group built by LoadStyleOptions,
            ' which allows several.
            GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup
            GalleryGrp.Caption = sGrpCaption
            GalleryCtrl.Gallery.Groups.Add(GalleryGrp)

            Select Case giGarmentType
                Case gtTop, gtJacket
                    Select Case udtStyle.WaistFit
                        Case 3 'Loose
                            sImageFile = "TopUnfittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "TopUnfittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                        Case Else 'Semi or Fitted
                            sImageFile = "TopFittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "TopFittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                    End Select
                Case gtDress
                    Select Case udtStyle.WaistFit
                        Case 3 'Loose
                            sImageFile = "Dress"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "Dress"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "Dress"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                        Case Else 'Semi or Fitted
                            sImageFile = "DressFittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "DressFittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "DressFittedTapered"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                    End Select

                ' Sheaths use the Unfitted images for a loose fit and the Fitted images for every
                ' other fit.
                Case gtSheath
                    Select Case udtStyle.WaistFit
                        Case 3 'Loose
                            sImageFile = "SheathUnfittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "SheathUnfittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "SheathUnfittedTapered"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                        Case Else 'Semi or Fitted
                            sImageFile = "SheathFittedStraight"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "SheathFittedFlared"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                            sImageFile = "SheathFittedTapered"
                            If Not System.IO.File.Exists(sFilePath & sImageFile & ".png") Then
                                sImageFile = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageFile, sCaption, iTag, True)
                    End Select
            End Select


            'Set initial style
            Dim iItemTag As Integer = GetInitialGalleryItem(sColumn)
            Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)

            ' The starting check comes from the column passed in. A column GetInitialGalleryItem
            ' does not know yields 0, so the first item is checked.
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
End Module
