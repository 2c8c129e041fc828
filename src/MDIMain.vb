''' <summary>
''' Acts as the main MDI window of the program: on load it reads one row of the settings table into
''' shared globals and replaces any zero value with a default, then shows either the register or the
''' unregister menu item. Almost every other menu handler opens one child form kept in a shared
''' variable: a live instance is raised, and a disposed or never-created one is replaced by a new
''' form whose MdiParent is this window. The mnustylel items write a style number to the settings
''' table, copy it to MyLStyleId and ask an open sell entry form to restyle itself. Shutdown runs
''' through CloseApplication, guarded by the running flag so that the close it triggers does not
''' start the sequence again.
''' </summary>
Public Class MDIMain

    ''' <summary>
    ''' True from the start of Load until CloseApplication runs; FormClosing and CloseApplication
    ''' both test it, so the shutdown sequence runs at most once each time it is set.
    ''' </summary>
    Private running As Boolean

    Private Sub MDIMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A closing that did not start in CloseApplication, such as the window's close box, still
        ' shuts the whole application down. Once CloseApplication has cleared running, the nested
        ' close skips this call.
        If running = True Then CloseApplication()
    End Sub

    Private Sub MDIMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An exception while the settings are read is shown, and the reader closed; the defaults
        ' and the menu visibility below are applied all the same.
        Try
            ' running is set first so that a close after any failure later in Load still reaches
            ' CloseApplication.
            running = True
            ' Set to 1 before the query so the style has a value even when the read fails before
            ' lstyleid is reached.
            MyLStyleId = 1
            ' com1 and dr1 are shared command and reader objects that other handlers here also
            ' reuse, and con must already be open when ExecuteReader runs. Only the first row of
            ' settings is read; any further rows are ignored.
            com1 = New OleDb.OleDbCommand("select * from settings", con)
            dr1 = com1.ExecuteReader()
            If dr1.Read Then
                ' The fields are copied in order, so an exception on one column leaves the earlier
                ' globals loaded and the later ones at whatever they held before; the zero checks
                ' below then fill in those that are still zero.
                MyLStyleId = dr1("lstyleid")
                PrintPaperSize = dr1("receiptsize")
                DiscPer = dr1("discountper")
                LMargin = dr1("lmargin")
                RMargin = dr1("rmargin")
            End If
            ' Closed on the success path so that the reader does not keep the shared connection
            ' busy when the next command runs.
            dr1.Close()
        Catch ex As Exception
            ' dr1 is tested because the failure may come before any reader was ever assigned to
            ' it.
            If dr1 IsNot Nothing Then dr1.Close()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Settings Error")
        End Try
        ' Zero counts as not set for each of the five values. Example: a row with receiptsize 0
        ' and discountper 0 ends with PrintPaperSize 3 and DiscPer 40, so a stored zero never
        ' stays in effect after Load.
        If MyLStyleId = 0 Then
            MyLStyleId = 1
        End If
        If PrintPaperSize = 0 Then
            PrintPaperSize = 3
        End If
        If DiscPer = 0 Then
            DiscPer = 40
        End If
        ' Both margins fall back to 5 on their own, so a row with lmargin 0 and rmargin 8 gives
        ' margins of 5 and 8.
        If LMargin = 0 Then
            LMargin = 5
        End If
        If RMargin = 0 Then
            RMargin = 5
        End If

        ' isRegisteredUser decides which of the two items is visible, so exactly one of
        ' mnuregister and mnuunregister can be chosen after Load.
        If isRegisteredUser = True Then
            mnuregister.Visible = False
            mnuunregister.Visible = True
        Else
            mnuregister.Visible = True
            mnuunregister.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the AreaMaster form as a single instance held in the shared MArea, so repeated clicks
    ''' never create a second copy while one is alive.
    ''' </summary>
    Private Sub mnuarea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuarea.Click
        ' Three cases: a live instance is shown and raised above the other children, a disposed
        ' instance (left behind once the user has closed the form) is replaced, and Nothing means
        ' the form was never opened.
        If Not IsNothing(MArea) Then
            If MArea.IsDisposed = False Then
                ' Show has no effect on a form that is already visible, so BringToFront is the
                ' call that moves it above the other child forms.
                MArea.Show()
                MArea.BringToFront()
            Else
                MArea = New AreaMaster
                ' MdiParent is set before Show so the new form appears inside this window from its
                ' first display.
                MArea.MdiParent = Me
                MArea.Show()
            End If
        Else
            ' This branch matches the disposed branch: a fresh form is created, parented and
            ' shown.
            MArea = New AreaMaster
            MArea.MdiParent = Me
            MArea.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same single-instance handling as mnuarea_Click, with MPincode holding a PincodeMaster.
    ''' </summary>
    Private Sub mnupincode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnupincode.Click
        If Not IsNothing(MPincode) Then
            If MPincode.IsDisposed = False Then
                MPincode.Show()
                MPincode.BringToFront()
            Else
                MPincode = New PincodeMaster
                MPincode.MdiParent = Me
                MPincode.Show()
            End If
        Else
            MPincode = New PincodeMaster
            MPincode.MdiParent = Me
            MPincode.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling for the application settings form held in SApplication.
    ''' </summary>
    Private Sub mnuappsetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuappsetting.Click
        If Not IsNothing(SApplication) Then
            If SApplication.IsDisposed = False Then
                SApplication.Show()
                SApplication.BringToFront()
            Else
                SApplication = New ApplicationSetting
                SApplication.MdiParent = Me
                SApplication.Show()
            End If
        Else
            SApplication = New ApplicationSetting
            SApplication.MdiParent = Me
            SApplication.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with MVendor holding a VendorMaster.
    ''' </summary>
    Private Sub mnuvendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuvendor.Click
        If Not IsNothing(MVendor) Then
            If MVendor.IsDisposed = False Then
                MVendor.Show()
                MVendor.BringToFront()
            Else
                MVendor = New VendorMaster
                MVendor.MdiParent = Me
                MVendor.Show()
            End If
        Else
            MVendor = New VendorMaster
            MVendor.MdiParent = Me
            MVendor.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with MCustomer holding a CustomerMaster.
    ''' </summary>
    Private Sub mnucustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucustomer.Click
        If Not IsNothing(MCustomer) Then
            If MCustomer.IsDisposed = False Then
                MCustomer.Show()
                MCustomer.BringToFront()
            Else
                MCustomer = New CustomerMaster
                MCustomer.MdiParent = Me
                MCustomer.Show()
            End If
        Else
            MCustomer = New CustomerMaster
            MCustomer.MdiParent = Me
            MCustomer.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling for MSellEntry, the variable the mnustylel handlers also use, so whichever
    ''' SellEntry it holds is the one they restyle.
    ''' </summary>
    Private Sub mnusellentry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusellentry.Click
        If Not IsNothing(MSellEntry) Then
            If MSellEntry.IsDisposed = False Then
                MSellEntry.Show()
                MSellEntry.BringToFront()
            Else
                ' A replacement SellEntry is a new object, and MSellEntry then refers to it rather
                ' than to the disposed one.
                MSellEntry = New SellEntry
                MSellEntry.MdiParent = Me
                MSellEntry.Show()
            End If
        Else
            MSellEntry = New SellEntry
            MSellEntry.MdiParent = Me
            MSellEntry.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with MCategory holding a CategoryMaster.
    ''' </summary>
    Private Sub mnucategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucategory.Click
        If Not IsNothing(MCategory) Then
            If MCategory.IsDisposed = False Then
                MCategory.Show()
                MCategory.BringToFront()
            Else
                MCategory = New CategoryMaster
                MCategory.MdiParent = Me
                MCategory.Show()
            End If
        Else
            MCategory = New CategoryMaster
            MCategory.MdiParent = Me
            MCategory.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with MProduct holding a ProductMaster.
    ''' </summary>
    Private Sub mnuproduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuproduct.Click
        If Not IsNothing(MProduct) Then
            If MProduct.IsDisposed = False Then
                MProduct.Show()
                MProduct.BringToFront()
            Else
                MProduct = New ProductMaster
                MProduct.MdiParent = Me
                MProduct.Show()
            End If
        Else
            MProduct = New ProductMaster
            MProduct.MdiParent = Me
            MProduct.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with MbaseUnit holding a BaseUnitMaster.
    ''' </summary>
    Private Sub mnubaseunit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnubaseunit.Click
        If Not IsNothing(MbaseUnit) Then
            If MbaseUnit.IsDisposed = False Then
                MbaseUnit.Show()
                MbaseUnit.BringToFront()
            Else
                MbaseUnit = New BaseUnitMaster
                MbaseUnit.MdiParent = Me
                MbaseUnit.Show()
            End If
        Else
            MbaseUnit = New BaseUnitMaster
            MbaseUnit.MdiParent = Me
            MbaseUnit.Show()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' running may already be False after an earlier shutdown, and CloseApplication does nothing
        ' then. Setting it here makes the Exit menu always start the shutdown.
        running = True
        ' Called with running forced to True, so Exit ends the application even after an earlier
        ' shutdown has cleared the flag.
        CloseApplication()
    End Sub

    ''' <summary>
    ''' Ends the whole application, not only this window; a call made while running is False does
    ''' nothing.
    ''' </summary>
    Private Sub CloseApplication()
        ' running must be set to False before Me.Close(). Close raises FormClosing, which calls back
        ' here only while running is True, so this order stops the shutdown from running twice.
        If running = True Then
            running = False
            ' RFlag, a shared flag, is set to True before any window is closed.
            RFlag = True
            ' Closing an MDI parent also closes its child forms, and it raises FormClosing here,
            ' which now sees running as False and returns at once.
            Me.Close()
            ' Application.Exit closes any forms still open, including top-level windows such as
            ' Dialog1 or Dialog2 that are not children of this form, and ExitThread ends this
            ' thread's message loop.
            Application.Exit()
            Application.ExitThread()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same single-instance handling, with MPurEntry holding a PurchaseEntry1.
    ''' </summary>
    Private Sub mnupurchaseentry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnupurchaseentry.Click
        If Not IsNothing(MPurEntry) Then
            If MPurEntry.IsDisposed = False Then
                MPurEntry.Show()
                MPurEntry.BringToFront()
            Else
                MPurEntry = New PurchaseEntry1
                MPurEntry.MdiParent = Me
                MPurEntry.Show()
            End If
        Else
            MPurEntry = New PurchaseEntry1
            MPurEntry.MdiParent = Me
            MPurEntry.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with OpenStock holding an OpeningStock.
    ''' </summary>
    Private Sub mnuopeningstock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuopeningstock.Click
        If Not IsNothing(OpenStock) Then
            If OpenStock.IsDisposed = False Then
                OpenStock.Show()
                OpenStock.BringToFront()
            Else
                OpenStock = New OpeningStock
                OpenStock.MdiParent = Me
                OpenStock.Show()
            End If
        Else
            OpenStock = New OpeningStock
            OpenStock.MdiParent = Me
            OpenStock.Show()
        End If
    End Sub

    ''' <summary>
    ''' mnustockadjust opens CurrentStock through CurStock, while mnustockladger opens
    ''' StockAdjustment.
    ''' </summary>
    Private Sub mnustockadjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnustockadjust.Click
        If Not IsNothing(CurStock) Then
            If CurStock.IsDisposed = False Then
                CurStock.Show()
                CurStock.BringToFront()
            Else
                CurStock = New CurrentStock
                CurStock.MdiParent = Me
                CurStock.Show()
            End If
        Else
            CurStock = New CurrentStock
            CurStock.MdiParent = Me
            CurStock.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with MPurDisplay holding a PurchaseDisplay.
    ''' </summary>
    Private Sub mnupurchasedisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnupurchasedisplay.Click
        If Not IsNothing(MPurDisplay) Then
            If MPurDisplay.IsDisposed = False Then
                MPurDisplay.Show()
                MPurDisplay.BringToFront()
            Else
                MPurDisplay = New PurchaseDisplay
                MPurDisplay.MdiParent = Me
                MPurDisplay.Show()
            End If
        Else
            MPurDisplay = New PurchaseDisplay
            MPurDisplay.MdiParent = Me
            MPurDisplay.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with RLadger holding a LadgerReport.
    ''' </summary>
    Private Sub mnuladgerreport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuladgerreport.Click
        If Not IsNothing(RLadger) Then
            If RLadger.IsDisposed = False Then
                RLadger.Show()
                RLadger.BringToFront()
            Else
                RLadger = New LadgerReport
                RLadger.MdiParent = Me
                RLadger.Show()
            End If
        Else
            RLadger = New LadgerReport
            RLadger.MdiParent = Me
            RLadger.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with RSalesSummary holding a SalesSummary.
    ''' </summary>
    Private Sub mnusalessummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusalessummary.Click
        If Not IsNothing(RSalesSummary) Then
            If RSalesSummary.IsDisposed = False Then
                RSalesSummary.Show()
                RSalesSummary.BringToFront()
            Else
                RSalesSummary = New SalesSummary
                RSalesSummary.MdiParent = Me
                RSalesSummary.Show()
            End If
        Else
            RSalesSummary = New SalesSummary
            RSalesSummary.MdiParent = Me
            RSalesSummary.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with RSalesByDate holding a SalesByDate.
    ''' </summary>
    Private Sub mnusalesbydate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusalesbydate.Click
        If Not IsNothing(RSalesByDate) Then
            If RSalesByDate.IsDisposed = False Then
                RSalesByDate.Show()
                RSalesByDate.BringToFront()
            Else
                RSalesByDate = New SalesByDate
                RSalesByDate.MdiParent = Me
                RSalesByDate.Show()
            End If
        Else
            RSalesByDate = New SalesByDate
            RSalesByDate.MdiParent = Me
            RSalesByDate.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with RSalesProduct holding a SalesByProducts.
    ''' </summary>
    Private Sub mnusalebyprod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusalebyprod.Click
        If Not IsNothing(RSalesProduct) Then
            If RSalesProduct.IsDisposed = False Then
                RSalesProduct.Show()
                RSalesProduct.BringToFront()
            Else
                RSalesProduct = New SalesByProducts
                RSalesProduct.MdiParent = Me
                RSalesProduct.Show()
            End If
        Else
            RSalesProduct = New SalesByProducts
            RSalesProduct.MdiParent = Me
            RSalesProduct.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with RSalesCategory holding a SalesByCategories.
    ''' </summary>
    Private Sub mnusalebycat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusalebycat.Click
        If Not IsNothing(RSalesCategory) Then
            If RSalesCategory.IsDisposed = False Then
                RSalesCategory.Show()
                RSalesCategory.BringToFront()
            Else
                RSalesCategory = New SalesByCategories
                RSalesCategory.MdiParent = Me
                RSalesCategory.Show()
            End If
        Else
            RSalesCategory = New SalesByCategories
            RSalesCategory.MdiParent = Me
            RSalesCategory.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with RTodaySalesCategory holding a TodaySaleByCat.
    ''' </summary>
    Private Sub mnutodaycatsale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnutodaycatsale.Click
        If Not IsNothing(RTodaySalesCategory) Then
            If RTodaySalesCategory.IsDisposed = False Then
                RTodaySalesCategory.Show()
                RTodaySalesCategory.BringToFront()
            Else
                RTodaySalesCategory = New TodaySaleByCat
                RTodaySalesCategory.MdiParent = Me
                RTodaySalesCategory.Show()
            End If
        Else
            RTodaySalesCategory = New TodaySaleByCat
            RTodaySalesCategory.MdiParent = Me
            RTodaySalesCategory.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with RTodaySalesProduct holding a TodaySaleByProd.
    ''' </summary>
    Private Sub mnutodayprodsale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnutodayprodsale.Click
        If Not IsNothing(RTodaySalesProduct) Then
            If RTodaySalesProduct.IsDisposed = False Then
                RTodaySalesProduct.Show()
                RTodaySalesProduct.BringToFront()
            Else
                RTodaySalesProduct = New TodaySaleByProd
                RTodaySalesProduct.MdiParent = Me
                RTodaySalesProduct.Show()
            End If
        Else
            RTodaySalesProduct = New TodaySaleByProd
            RTodaySalesProduct.MdiParent = Me
            RTodaySalesProduct.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with MItemSequence holding an ItemSequence.
    ''' </summary>
    Private Sub mnuitemseq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuitemseq.Click
        If Not IsNothing(MItemSequence) Then
            If MItemSequence.IsDisposed = False Then
                MItemSequence.Show()
                MItemSequence.BringToFront()
            Else
                MItemSequence = New ItemSequence
                MItemSequence.MdiParent = Me
                MItemSequence.Show()
            End If
        Else
            MItemSequence = New ItemSequence
            MItemSequence.MdiParent = Me
            MItemSequence.Show()
        End If
    End Sub

    ''' <summary>
    ''' Clicking mnustyle1, mnustyle2 or mnustyle3 does nothing: these three handlers change no
    ''' setting and no form.
    ''' </summary>
    Private Sub mnustyle1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnustyle1.Click
    End Sub

    Private Sub mnustyle2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnustyle2.Click
    End Sub

    Private Sub mnustyle3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnustyle3.Click
    End Sub

    ''' <summary>
    ''' Same single-instance handling, with PrintCom holding a PrintComSetting.
    ''' </summary>
    Private Sub mnuprintcom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuprintcom.Click
        If Not IsNothing(PrintCom) Then
            If PrintCom.IsDisposed = False Then
                PrintCom.Show()
                PrintCom.BringToFront()
            Else
                PrintCom = New PrintComSetting
                PrintCom.MdiParent = Me
                PrintCom.Show()
            End If
        Else
            PrintCom = New PrintComSetting
            PrintCom.MdiParent = Me
            PrintCom.Show()
        End If
    End Sub

    Private Sub mnustylel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnustylel1.Click
        ' The update has no WHERE clause, so every row of settings gets lstyleid 1, and Load later
        ' reads the first of them. It runs before the Try, so an exception here leaves MyLStyleId
        ' unchanged and leaves the handler.
        com1 = New OleDb.OleDbCommand("update settings set lstyleid=1 ", con)
        com1.ExecuteNonQuery()
        ' The global is changed only after the database write returns, so the stored and in-memory
        ' styles match whenever this line is reached.
        MyLStyleId = 1
        ' If no sell entry form was ever opened, MSellEntry is Nothing and reading IsHandleCreated
        ' throws; the empty Catch ignores that, so the setting is still saved.
        Try
            ' IsHandleCreated is False for a disposed form, so only a sell entry form that
            ' currently has a window is restyled.
            If MSellEntry.IsHandleCreated Then
                MSellEntry.SellLeftStyle()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnustylel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnustylel2.Click
        ' Same as mnustylel1_Click with style 2: every settings row is updated, then MyLStyleId,
        ' then any open sell entry form.
        com1 = New OleDb.OleDbCommand("update settings set lstyleid=2 ", con)
        com1.ExecuteNonQuery()
        MyLStyleId = 2
        Try
            If MSellEntry.IsHandleCreated Then
                MSellEntry.SellLeftStyle()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same single-instance handling, with DatabaseSetting holding a ManageDatabase.
    ''' </summary>
    Private Sub mnudatabasesetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnudatabasesetting.Click
        If Not IsNothing(DatabaseSetting) Then
            If DatabaseSetting.IsDisposed = False Then
                DatabaseSetting.Show()
                DatabaseSetting.BringToFront()
            Else
                DatabaseSetting = New ManageDatabase
                DatabaseSetting.MdiParent = Me
                DatabaseSetting.Show()
            End If
        Else
            DatabaseSetting = New ManageDatabase
            DatabaseSetting.MdiParent = Me
            DatabaseSetting.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with EditProductPrice holding an EditPrice.
    ''' </summary>
    Private Sub mnueditprice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnueditprice.Click
        If Not IsNothing(EditProductPrice) Then
            If EditProductPrice.IsDisposed = False Then
                EditProductPrice.Show()
                EditProductPrice.BringToFront()
            Else
                EditProductPrice = New EditPrice
                EditProductPrice.MdiParent = Me
                EditProductPrice.Show()
            End If
        Else
            EditProductPrice = New EditPrice
            EditProductPrice.MdiParent = Me
            EditProductPrice.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with DeleteRecords holding a DeleteData.
    ''' </summary>
    Private Sub mnudeletedata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnudeletedata.Click
        If Not IsNothing(DeleteRecords) Then
            If DeleteRecords.IsDisposed = False Then
                DeleteRecords.Show()
                DeleteRecords.BringToFront()
            Else
                DeleteRecords = New DeleteData
                DeleteRecords.MdiParent = Me
                DeleteRecords.Show()
            End If
        Else
            DeleteRecords = New DeleteData
            DeleteRecords.MdiParent = Me
            DeleteRecords.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with RSalesCustomer holding a SaleByCust.
    ''' </summary>
    Private Sub mnusalebycust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusalebycust.Click
        If Not IsNothing(RSalesCustomer) Then
            If RSalesCustomer.IsDisposed = False Then
                RSalesCustomer.Show()
                RSalesCustomer.BringToFront()
            Else
                RSalesCustomer = New SaleByCust()
                RSalesCustomer.MdiParent = Me
                RSalesCustomer.Show()
            End If
        Else
            RSalesCustomer = New SaleByCust()
            RSalesCustomer.MdiParent = Me
            RSalesCustomer.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with CustReceipt holding a Receipt.
    ''' </summary>
    Private Sub mnureceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnureceipt.Click
        If Not IsNothing(CustReceipt) Then
            If CustReceipt.IsDisposed = False Then
                CustReceipt.Show()
                CustReceipt.BringToFront()
            Else
                CustReceipt = New Receipt
                CustReceipt.MdiParent = Me
                CustReceipt.Show()
            End If
        Else
            CustReceipt = New Receipt
            CustReceipt.MdiParent = Me
            CustReceipt.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with CustBalance holding a CustBalanceLedger.
    ''' </summary>
    Private Sub mnucustbal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucustbal.Click
        If Not IsNothing(CustBalance) Then
            If CustBalance.IsDisposed = False Then
                CustBalance.Show()
                CustBalance.BringToFront()
            Else
                CustBalance = New CustBalanceLedger
                CustBalance.MdiParent = Me
                CustBalance.Show()
            End If
        Else
            CustBalance = New CustBalanceLedger
            CustBalance.MdiParent = Me
            CustBalance.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with MSellDisplay holding a SellDisplay.
    ''' </summary>
    Private Sub mnusellreport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusellreport.Click
        If Not IsNothing(MSellDisplay) Then
            If MSellDisplay.IsDisposed = False Then
                MSellDisplay.Show()
                MSellDisplay.BringToFront()
            Else
                MSellDisplay = New SellDisplay
                MSellDisplay.MdiParent = Me
                MSellDisplay.Show()
            End If
        Else
            MSellDisplay = New SellDisplay
            MSellDisplay.MdiParent = Me
            MSellDisplay.Show()
        End If
    End Sub

    Private Sub mnuregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuregister.Click
        ' The main window is only hidden, not closed, so running stays True and every open child form
        ' is kept.
        Dia1 = New Dialog1
        Dia1.Show()
        ' Hide raises no FormClosing, so CloseApplication is not reached here.
        Me.Hide()
    End Sub

    Private Sub mnuunregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuunregister.Click
        ' Same as mnuregister_Click with Dialog2; Load makes only one of the two items visible, so
        ' only one of these two handlers can be reached from the menu.
        Dia2 = New Dialog2
        Dia2.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same single-instance handling, with RSalesBrand holding a SaleByBrand.
    ''' </summary>
    Private Sub mnusalesbrand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusalesbrand.Click
        If Not IsNothing(RSalesBrand) Then
            If RSalesBrand.IsDisposed = False Then
                RSalesBrand.Show()
                RSalesBrand.BringToFront()
            Else
                RSalesBrand = New SaleByBrand()
                RSalesBrand.MdiParent = Me
                RSalesBrand.Show()
            End If
        Else
            RSalesBrand = New SaleByBrand()
            RSalesBrand.MdiParent = Me
            RSalesBrand.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with MDeleteItems holding a DeleteItems.
    ''' </summary>
    Private Sub mnudeleteitems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnudeleteitems.Click
        If Not IsNothing(MDeleteItems) Then
            If MDeleteItems.IsDisposed = False Then
                MDeleteItems.Show()
                MDeleteItems.BringToFront()
            Else
                MDeleteItems = New DeleteItems
                MDeleteItems.MdiParent = Me
                MDeleteItems.Show()
            End If
        Else
            MDeleteItems = New DeleteItems
            MDeleteItems.MdiParent = Me
            MDeleteItems.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same handling, with StockLadger holding a StockAdjustment form.
    ''' </summary>
    Private Sub mnustockladger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnustockladger.Click
        If Not IsNothing(StockLadger) Then
            If StockLadger.IsDisposed = False Then
                StockLadger.Show()
                StockLadger.BringToFront()
            Else
                StockLadger = New StockAdjustment
                StockLadger.MdiParent = Me
                StockLadger.Show()
            End If
        Else
            StockLadger = New StockAdjustment
            StockLadger.MdiParent = Me
            StockLadger.Show()
        End If
    End Sub
End Class
