''' <summary>
''' The usage tabs of eLInfo, their filters and Export, against the usage-data-service stand-in
''' and its MariaDB database that tests/run.sh starts and loads.
''' </summary>
Public Class UsageTabsTests

    ''' <summary>
    ''' Reads one column as text from every row but the grid's new-row placeholder.
    ''' </summary>
    Private Shared Function Column(grid As DataGridView, index As Integer) As IEnumerable(Of String)
        Return Rows(grid).Select(Function(r) r(index))
    End Function

    <Fact>
    Public Sub HistoryShowsTheUsageOfTheLicencesComputersInTheDateRange()
        Using form As eLInfo = OpenInfo()
            ' Selecting the tab alone fills its grids, so the assertions follow with no button
            ' pressed.
            form.tabControlMain.SelectedTab = form.tbHistory
            Assert.Equal({"DESIGN-LT07", "ENG-WS01", "ENG-WS02", "LAB-PC3"}, Column(form.grdNames, 1))
            Assert.Equal(11, Rows(form.grdHist).Count)
            ' Column 4 holds minutes: the 11 history rows add up to 370.
            Assert.Equal(370, Column(form.grdHist, 4).Sum(Function(minutes) CInt(minutes)))
            Assert.Equal("Duration (Minutes)", form.grHistory.Series.Single.Name)
        End Using
    End Sub

    <Fact>
    Public Sub DurationSumsTheMinutesPerComputerAndFeature()
        Using form As eLInfo = OpenInfo()
            form.tabControlMain.SelectedTab = form.tbDuration
            ' Each row's cells are joined by spaces; the minutes 25+120+135+60+15+15 also make
            ' 370, the same total as History.
            Assert.Equal({"DESIGN-LT07\mlee AFT Arrow GSC 25", "DESIGN-LT07\mlee AFT RENVEVIA Fathom 120",
                          "ENG-WS01\jsmith AFT RENVEVIA Arrow 135", "ENG-WS01\jsmith AFT RENVEVIA Fathom 60",
                          "ENG-WS02\akhan AFT RENVEVIA Arrow 15", "ENG-WS02\akhan AFT RENVEVIA Steam Calc 15"},
                         Rows(form.grdDuration).Select(Function(r) String.Join(" ", r)))
            Dim series = form.grDuration.Series.Single
            Assert.Equal("Duration (Minutes) Total", series.Name)
            ' The grid's totals form one stacked-column series.
            Assert.Equal(DataVisualization.Charting.SeriesChartType.StackedColumn, series.ChartType)
        End Using
    End Sub

    <Fact>
    Public Sub ErrorsShowsTheErrorsInTheDateRange()
        Using form As eLInfo = OpenInfo()
            form.tabControlMain.SelectedTab = form.tbErrors
            ' The three error descriptions are expected in this order.
            Assert.Equal({"Seat checkout refused: all seats in use", "Licence server did not answer", "Lease expired during session"},
                         Column(form.grdErrors, 3))
        End Using
    End Sub

    <Fact>
    Public Sub FiltersRefreshTheGridWithTheCheckedFeaturesComputersAndDates()
        Using form As eLInfo = OpenInfo()
            ' Everything runs inside Dialogs so that no message box can block, and the check after
            ' the block requires that none was shown.
            Dim messages = Dialogs(
                Sub()
                    form.tabControlMain.SelectedTab = form.tbHistory
                    Dim arrow As Integer = Column(form.grdFeatures, 1).ToList.IndexOf("RENVEVIA Arrow")
                    ' Unchecking Arrow takes History from 11 rows to 7, which removes Arrow's 4
                    ' rows.
                    ClickCheckBox(form.grdFeatures, arrow)
                    Assert.Equal(7, Rows(form.grdHist).Count)
                    Assert.DoesNotContain("AFT RENVEVIA Arrow", Column(form.grdHist, 2))

                    form.chkAllFeatures.Checked = True
                    Assert.Equal(11, Rows(form.grdHist).Count)
                    ' With the all-features box cleared, no feature is selected and the grid is
                    ' empty.
                    form.chkAllFeatures.Checked = False
                    Assert.Empty(Rows(form.grdHist))
                    form.chkAllFeatures.Checked = True
                    form.chkAllNames.Checked = True
                    Assert.Equal(11, Rows(form.grdHist).Count)
                    form.chkAllNames.Checked = False
                    Assert.Empty(Rows(form.grdHist))
                    ' With only ENG-WS02 checked, every remaining row carries its computer ID.
                    ClickCheckBox(form.grdNames, Column(form.grdNames, 1).ToList.IndexOf("ENG-WS02"))
                    Assert.Equal({"C41D0E88A7F2B369"}, Column(form.grdHist, 1).Distinct)
                    form.chkAllNames.Checked = True

                    form.dtStart.Value = Date.Today.AddDays(-10)
                    ' CloseUp is raised after Value is set, as a pick from the drop-down would
                    ' raise it; the start 10 days back leaves 4 rows, and the end 4 days back
                    ' leaves 2 of those.
                    Raise(form.dtStart, "OnCloseUp", EventArgs.Empty)
                    Assert.Equal(4, Rows(form.grdHist).Count)
                    form.dtEnd.Value = Date.Today.AddDays(-4)
                    Raise(form.dtEnd, "OnCloseUp", EventArgs.Empty)
                    Assert.Equal(2, Rows(form.grdHist).Count)
                End Sub)
            Assert.Empty(messages)
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesTheTabsGridToTheChosenFileAndCancelWritesNothing()
        Using form As eLInfo = OpenInfo()
            form.tabControlMain.SelectedTab = form.tbErrors
            ' A new GUID name keeps runs from clashing in the temp folder.
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".csv")
            ' Passing file answers the save dialog with that path, and exactly one confirmation is
            ' expected.
            Assert.Equal({"File saved To: " & file}, Dialogs(Sub() form.btnExport.PerformClick(), file))
            Dim lines() As String = IO.File.ReadAllLines(file)
            Assert.Equal("Computer Name,Date,Application/Module,Description", lines(0))
            Assert.Equal("65", lines(1).Split(","c)(0))
            ' Four lines are the header plus the three errors that the Errors test lists.
            Assert.Equal(4, lines.Length)
            IO.File.Delete(file)

            form.tabControlMain.SelectedTab = form.tbCurrent
            Dialogs(Sub() form.btnExport.PerformClick(), file)
            ' A value holding a comma is written in quotes, and the button column is written as
            ' its text.
            Assert.Contains("ENG-WS01,7F3A9C21B0D4E815,""Arrow, Fathom"",Deactivate", IO.File.ReadAllLines(file))
            IO.File.Delete(file)

            ' Without saveAs the save dialog is cancelled: the message still appears with no path,
            ' and no file is written.
            Assert.Equal({"File saved To: "}, Dialogs(Sub() form.btnExport.PerformClick()))
            Assert.False(IO.File.Exists(file))
        End Using
    End Sub

End Class
