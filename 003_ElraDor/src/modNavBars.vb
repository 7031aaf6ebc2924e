' Fills DevExpress navigation-bar groups with style names read from the StyleOptions table of a
' SQL Server Compact database. LoadOpenStylesNavBar reads through gsChartsData. It hides all seven
' frmCatalog groups first and skips inactive styles unless udtGlobal.ShowAllStyles is set.
' LoadWildStylesNavBar reads through gsStylesData and fills five frmWildStyles groups with every
' row. Both file each style under a group chosen by its GarmentType, then reset giGarmentType and
' udtStyle.GarmentType to 0 and call ResetStyleName(True). Errors go to GeneralError, and the
' table and connection are disposed in Finally.
Imports System.Data.SqlServerCe
Imports System.Reflection
Imports DevExpress.XtraNavBar

Module modNavBars


   '-----------------------------------------------------------------------------------------------------
   ' This loads the garment lists in their respective list
   '-----------------------------------------------------------------------------------------------------
   Friend Sub LoadOpenStylesNavBar()

      Dim garmentItem As NavBarItem = New NavBarItem()
      ' The connection is never opened here; SqlCeDataAdapter.Fill opens a closed connection for
      ' the query and closes it again.
      Dim sqlCESConnect As SqlCeConnection = New SqlCeConnection(gsChartsData)
      Dim sSQL As String = ""
      Dim datTemplates As DataTable = New DataTable()
      Dim datRow As DataRow
      Dim iCount As Integer = 0
      Dim bIsActive As Boolean = False

      Try

         'Clear the garments listed here
         navbarGarments.Items.Clear()

         ' Every group starts hidden, so only groups that receive at least one style end up
         ' visible; a group with no matching rows stays hidden.
         frmCatalog.barSlopers.Visible = False
         frmCatalog.barBlouses.Visible = False
         frmCatalog.barDresses.Visible = False
         frmCatalog.barJumpsuits.Visible = False
         frmCatalog.barPants.Visible = False
         frmCatalog.barSkirts.Visible = False
         frmCatalog.barAccessory.Visible = False

         ' Rows come back sorted by StyleName, and items are added in row order, so each group
         ' lists its styles alphabetically.
         sSQL = "SELECT * FROM StyleOptions ORDER BY StyleName"
         Using datAdapt As New SqlCeDataAdapter(sSQL, sqlCESConnect)
            datAdapt.Fill(datTemplates)
         End Using

         For Each datRow In datTemplates.Rows
            ' iCount advances once per row at the end of the loop, so this index fetches the same
            ' row the For Each already holds.
            datRow = datTemplates.Rows(iCount)

            ' The Active column is converted to Boolean implicitly; a DBNull there throws, and the
            ' Catch ends the whole load.
            bIsActive = datRow.Item("Active")

            ' With ShowAllStyles False only active rows are shown; with it True every row is shown
            ' and inactive ones are marked by image 0.
            If udtGlobal.ShowAllStyles Or bIsActive Then
               navbarGarments.BeginUpdate()

               garmentItem = New NavBarItem(CStr(datRow.Item("StyleName")))

               'load icon for inactive
               If Not bIsActive Then
                  ' Small image 0 marks an inactive style and image 1 an active one.
                  garmentItem.SmallImageIndex = 0
               Else
                  garmentItem.SmallImageIndex = 1
               End If

               garmentItem.Tag = CStr(datRow.Item("StyleName"))

               ' A GarmentType matching none of the seven constants falls through the Select, so
               ' its item is built but never linked to a group.
               Select Case CInt(datRow.Item("GarmentType"))
                  Case gtSloper
                     frmCatalog.barSlopers.ItemLinks.Add(garmentItem)
                     ' Each group gets a fixed large image index, set again for every row it
                     ' receives but always to the same value.
                     frmCatalog.barSlopers.LargeImageIndex = 1
                     frmCatalog.barSlopers.Visible = True
                  Case gtTop
                     frmCatalog.barBlouses.ItemLinks.Add(garmentItem)
                     frmCatalog.barBlouses.LargeImageIndex = 2
                     frmCatalog.barBlouses.Visible = True
                  Case gtDress
                     frmCatalog.barDresses.ItemLinks.Add(garmentItem)
                     frmCatalog.barDresses.LargeImageIndex = 3
                     frmCatalog.barDresses.Visible = True
                  Case gtJumpsuit
                     frmCatalog.barJumpsuits.ItemLinks.Add(garmentItem)
                     frmCatalog.barJumpsuits.LargeImageIndex = 5
                     frmCatalog.barJumpsuits.Visible = True
                  Case gtPants
                     frmCatalog.barPants.ItemLinks.Add(garmentItem)
                     frmCatalog.barPants.LargeImageIndex = 6
                     frmCatalog.barPants.Visible = True
                  Case gtSkirt
                     frmCatalog.barSkirts.ItemLinks.Add(garmentItem)
                     frmCatalog.barSkirts.LargeImageIndex = 8
                     frmCatalog.barSkirts.Visible = True
                  Case gtAccessories
                     frmCatalog.barAccessory.ItemLinks.Add(garmentItem)
                     frmCatalog.barAccessory.LargeImageIndex = 9
                     frmCatalog.barAccessory.Visible = True
               End Select

               navbarGarments.EndUpdate()
            End If

            iCount += 1
         Next

         ' After a reload no garment type is selected, both globally and in udtStyle.
         giGarmentType = 0
         udtStyle.GarmentType = 0

         ResetStyleName(True)

      Catch ex As Exception
         ' Groups filled before a failure keep the items already added.
         GeneralError(MethodBase.GetCurrentMethod().Name, ex)
      Finally
         datTemplates.Dispose()
         sqlCESConnect.Dispose()
      End Try

   End Sub

   ''' <summary>
   ''' Unlike the catalog loader, groups are not hidden first and the Active column is ignored, so
   ''' every row is loaded. Groups shown by an earlier call stay visible.
   ''' </summary>
   Friend Sub LoadWildStylesNavBar()

      Dim garmentItem As NavBarItem = New NavBarItem
      ' Reads from a different database (gsStylesData) than the catalog loader.
      Dim sqlCESConnect As SqlCeConnection = New SqlCeConnection(gsStylesData)
      Dim sSQL As String = ""
      Dim datTemplates As DataTable = New DataTable()
      Dim datRow As DataRow
      Dim iCount As Integer = 0

      Dim sNavBarTitle As String = ""

      Try

         navbarGarments.Items.Clear()

         sSQL = "SELECT * FROM StyleOptions ORDER BY StyleName"
         Using datAdapt As New SqlCeDataAdapter(sSQL, sqlCESConnect)
            datAdapt.Fill(datTemplates)
         End Using

         For Each datRow In datTemplates.Rows
            datRow = datTemplates.Rows(iCount)

            navbarGarments.BeginUpdate()

            ' The small image is GarmentType - 1, so a row of type 3 uses image 2; this relies on
            ' the image list following the garment type numbering.
            garmentItem = New NavBarItem(CStr(datRow.Item("StyleName"))) With {
               .SmallImageIndex = CInt(datRow.Item("GarmentType")) - 1,
               .Tag = CStr(datRow.Item("StyleName"))
            }

            ' Only five garment types have groups here; rows of any other type, slopers and
            ' accessories included, are not linked.
            Select Case CInt(datRow.Item("GarmentType"))
               Case gtTop
                  frmWildStyles.barBlouses.ItemLinks.Add(garmentItem)
                  frmWildStyles.barBlouses.Visible = True
               Case gtDress
                  frmWildStyles.barDresses.ItemLinks.Add(garmentItem)
                  frmWildStyles.barDresses.Visible = True
               Case gtJumpsuit
                  frmWildStyles.barJumpsuits.ItemLinks.Add(garmentItem)
                  frmWildStyles.barJumpsuits.Visible = True
               Case gtPants
                  frmWildStyles.barPants.ItemLinks.Add(garmentItem)
                  frmWildStyles.barPants.Visible = True
               Case gtSkirt
                  frmWildStyles.barSkirts.ItemLinks.Add(garmentItem)
                  frmWildStyles.barSkirts.Visible = True
            End Select

            navbarGarments.EndUpdate()

            iCount += 1
         Next

         giGarmentType = 0
         udtStyle.GarmentType = 0

         ResetStyleName(True)

      Catch ex As Exception
         GeneralError(MethodBase.GetCurrentMethod().Name, ex)
      Finally
         datTemplates.Dispose()
         sqlCESConnect.Dispose()
      End Try

   End Sub

End Module
