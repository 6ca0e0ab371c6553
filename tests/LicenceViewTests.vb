''' <summary>
''' The licence view of eLInfo and Service1's licence calls, against the licensing-service
''' stand-in that tests/run.sh starts.
''' </summary>
Public Class LicenceViewTests

    <Fact>
    Public Sub StartUpShowsTheRegisteredLicence()
        ' OpenInfo shows the form with the network licence read from the registration file, so its
        ' details fill the boxes without pressing Get.
        Using form As eLInfo = OpenInfo()
            Assert.Equal(NetworkLicence, LicenceCodeBox(form).Text)
            ' The active count must equal the number of rows listed in grdCurrent, so the test
            ' counts the grid rather than fixing a number.
            Assert.Equal({"Harbour Pump Works", "YES", "Expire Date", "2027-06-30", CStr(Rows(form.grdCurrent).Count)},
                         {form.txtCompany.Text, form.txtEnabled.Text, form.txtType.Text, form.txtEndDate.Text, form.txtActiveCount.Text})
            ' Element 0 of the command line is the program, so the message box shows the test
            ' runner's arguments from the third onward, joined by spaces, or "" when there are
            ' none.
            Assert.Equal(String.Join(" ", Environment.GetCommandLineArgs.Skip(2)), form.txtMessage.Text)

            Assert.Equal("Network", form.grdFeatures.Columns(1).HeaderText)
            Dim features = Rows(form.grdFeatures)
            Dim arrow = features.Single(Function(r) r(1) = "RENVEVIA Arrow")
            ' Columns 2, 5 and 6 of Arrow's row are compared as text, because Rows reads every
            ' cell through Convert.ToString.
            Assert.Equal({"9", "3", "2"}, {arrow(2), arrow(5), arrow(6)})
            Dim fathom As Integer = features.FindIndex(Function(r) r(1) = "RENVEVIA Fathom")
            Dim impulse As Integer = features.FindIndex(Function(r) r(1) = "RENVEVIA Impulse")
            Assert.Equal({"", "", ""}, {features(impulse)(2), features(impulse)(5), features(impulse)(6)})
            ' ToArgb is compared because Color equality also compares names, so Color.Orange would
            ' not equal the same colour read back from a pixel.
            Assert.Equal(ColorGreen.ToArgb, CellColour(form.grdFeatures, 1, fathom).ToArgb)
            Assert.Equal(Color.Orange.ToArgb, CellColour(form.grdFeatures, 6, fathom).ToArgb)
            ' Impulse's name cell keeps the grid's plain Control colour, while Fathom's is green
            ' with an orange sixth cell.
            Assert.Equal(SystemColors.Control.ToArgb, CellColour(form.grdFeatures, 1, impulse).ToArgb)

            Dim computers = Rows(form.grdCurrent)
            Assert.Contains(computers, Function(r) r(0) = "ENG-WS01" AndAlso r(1) = "7F3A9C21B0D4E815" AndAlso r(2) = "Arrow, Fathom")
            Assert.Contains(computers, Function(r) r(0) = "LAB-PC3" AndAlso r(2) = "License Activated - nothing checked out")
            ' OLD-WS09 stays out of the list, although the licence lists it.
            Assert.DoesNotContain(computers, Function(r) r(0) = "OLD-WS09")
            Assert.Equal("Deactivate", form.grdCurrent.Columns(3).HeaderText)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutARegisteredLicenceSaysSoAndCloses()
        ' The file is moved aside, and the Finally moves it back even if an assertion fails, so
        ' that later tests still open with the licence.
        Dim registration As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Registration.txt")
        IO.File.Move(registration, registration & ".away")
        Try
            Dim form As eLInfo = Nothing
            ' Dialogs answers the message box so that opening does not block, and Single requires
            ' exactly one box.
            Dim messages = Dialogs(Sub() form = OpenInfo())
            Assert.Contains("No licence code is registered", messages.Single)
            Assert.False(form.Visible)
        Finally
            IO.File.Move(registration & ".away", registration)
        End Try
    End Sub

    <Fact>
    Public Sub GetShowsTheTypedLicenceAndAnEmptyBoxChangesNothing()
        Using form As eLInfo = OpenInfo()
            ' An empty code box makes Get keep the previous licence's company.
            LicenceCodeBox(form).Text = ""
            form.btnGet.PerformClick()
            Assert.Equal("Harbour Pump Works", form.txtCompany.Text)

            LicenceCodeBox(form).Text = StandaloneLicence
            form.btnGet.PerformClick()
            Assert.Equal({"Delta Process Design", "Subscription", "365 Days"}, {form.txtCompany.Text, form.txtType.Text, form.txtEndDate.Text})
            ' A standalone licence hides column 5 of the feature grid and gives grdCurrent only
            ' three columns, with no Deactivate column.
            Assert.Equal("Standalone", form.grdFeatures.Columns(1).HeaderText)
            Assert.False(form.grdFeatures.Columns(5).Visible)
            Assert.Equal(3, form.grdCurrent.Columns.Count)
            Assert.Equal("DPD-LAPTOP", Rows(form.grdCurrent).Single()(0))
        End Using
    End Sub

    <Fact>
    Public Sub DeactivateRemovesTheComputerAndASecondDeactivateFails()
        Using form As eLInfo = OpenInfo()
            ' The count is read before the clicks so that the refreshed count can be checked as
            ' one lower.
            Dim active As Integer = CInt(form.txtActiveCount.Text)
            Dim row As Integer = Rows(form.grdCurrent).FindIndex(Function(r) r(0) = "DESIGN-LT07")
            Dim messages = Dialogs(Sub()
                                       ClickCell(form.grdCurrent, 3, row)
                                       ClickCell(form.grdCurrent, 3, row)
                                   End Sub)
            Assert.Equal({"Successfully deactivated license for computer ID ", "License deactivation failed for computer ID "}, messages)
            form.btnGet.PerformClick()
            Assert.DoesNotContain(Rows(form.grdCurrent), Function(r) r(0) = "DESIGN-LT07")
            Assert.Equal(CStr(active - 1), form.txtActiveCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GetLicenseInfoTranslatesTheLicenceFields()
        ' getLicenseInfo returns a one-row table whose fields hold text, such as "True" rather
        ' than a Boolean.
        Dim standalone As DataRow = New Service1().getLicenseInfo(StandaloneLicence).Rows.Cast(Of DataRow).Single
        Assert.Equal({"True", "Subscription", "365 Days"}, {standalone("enabledforuse"), standalone("licensetype"), standalone("subscriptionenddate")})
        Dim internal As DataRow = New Service1().getLicenseInfo("4410-0000-0000-0744").Rows.Cast(Of DataRow).Single
        Assert.Equal({"False", "Perpetual", "Never Expires"}, {internal("enabledforuse"), internal("licensetype"), internal("subscriptionenddate")})
    End Sub

    <Fact>
    Public Sub GetComputerInfoGivesTheComputersFieldsOrOnlyAnUnknownID()
        Dim known As DataRow = New Service1().getComputerInfo("C41D0E88A7F2B369").Tables(0).Rows.Cast(Of DataRow).Single
        Assert.Equal({"ENG-WS02", "C41D0E88A7F2B369", "Windows 11 Pro"}, {known("computername"), known("computerid"), known("osversion")})
        ' An unknown ID gives one row with only computerid filled; comparing ItemArray with three
        ' values also requires exactly three columns.
        Dim unknown As DataRow = New Service1().getComputerInfo("FFFF000011112222").Tables(0).Rows.Cast(Of DataRow).Single
        Assert.Equal({"", "FFFF000011112222", ""}, unknown.ItemArray)
    End Sub

End Class
