Imports System.ServiceModel
Imports System.Text
Imports System.IO

''' <summary>
''' Windows form that shows license details for one license code on its first tab and usage reports
''' on its other tabs. The feature grid and the computer-name grid act as check-box filters for the
''' report queries.
''' </summary>
Public Class eLInfo
    ''' <summary>
    ''' wel supplies the license lookup and the deactivation calls. serv, which Load creates, runs
    ''' the SQL text for the report tabs.
    ''' </summary>
    Dim wel As New Service1
    ''' <summary>
    ''' While True, RefreshData returns at once. Load sets it to False just before LoadInfo and the
    ''' first tab-change call.
    ''' </summary>
    Friend Property Loading As Boolean
    ''' <summary>
    ''' LoadInfo does nothing while this is blank. btnGet_Click replaces it with the trimmed text
    ''' box value, and RefreshData quotes it into the grdNames query.
    ''' </summary>
    Friend Property LicenseCode As String = ""
    Dim UserNames As New Dictionary(Of String, String)


    ''' <summary>
    ''' Builds the HTTPS client from the app setting and loads the registration info, closing the
    ''' form if that yields no license code. It then puts command-line words into the message box,
    ''' sets a six-month date range, fills the grids and applies the first-tab layout.
    ''' </summary>
    Private Sub eLInfo_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim basicb As New BasicHttpsBinding
        ' Raised to 1,000,000 bytes so larger query results are accepted; the binding's default
        ' limit is 65,536 bytes.
        basicb.MaxReceivedMessageSize = 1000000
        Dim ea As New EndpointAddress(System.Configuration.ConfigurationManager.AppSettings("UsageDataServiceAddress"))
        serv = New LorraFenWCF.Service1Client(basicb, ea)

        ' Removing the page at index 2 shifts every later page down by one, so any code using tab
        ' indices must count without it.
        tabControlMain.TabPages.RemoveAt(2)

        Dim msg As String = ""
        ' elLicenseCode is read after this call. If it is still empty, the text the call put into
        ' msg is shown and the form closes; Return stops Load so no service call follows.
        elMod.elLoadRegistrationInfo(msg)
        If elLicenseCode = "" Then
            MsgBox(msg)
            Me.Close()
            Return
        End If

        'Load from command line
        LicenseCode = elLicenseCode

        ' Index 0 is skipped and the rest are joined with spaces. For example, arguments x, hello,
        ' world give " hello world", which Trim turns into "hello world".
        If My.Application.CommandLineArgs.Count > 1 Then
            Dim st As String = ""
            For i As Integer = 1 To My.Application.CommandLineArgs.Count - 1
                st = st & " " & My.Application.CommandLineArgs(i)
            Next
            txtMessage.AppendText(st.Trim)
        End If

        ' Start is the first day of the month six months back. Month 3 of year Y is six or less,
        ' so it becomes month 9 of Y-1. Month 10 becomes month 4 of the same year.
        Dim dtnow As Date = Now
        Dim mon As Integer
        Dim yr As Integer = dtnow.Year
        mon = Now.Month
        If mon <= 6 Then
            mon += 6
            yr -= 1
        Else
            mon -= 6
        End If
        dtStart.Value = New Date(yr, mon, 1)
        ' End date is today with no time part. RefreshData later adds one day to it for the upper
        ' bound.
        dtEnd.Value = New Date(Now.Year, Now.Month, Now.Day)
        ' Cleared before LoadInfo. LoadInfo itself never checks Loading, but the tab-change call
        ' below reaches RefreshData, which does.
        Loading = False
        LoadInfo()

        tabControlMain.SelectedTab = tbCurrent
        ' Called directly because assigning SelectedTab raises no event when that tab is already
        ' selected. This makes the tbCurrent column layout apply either way.
        tabControlMain_SelectedIndexChanged(Nothing, Nothing)
        ' Set so that the first RefreshData on a report tab reloads grdNames for this license.
        RefreshGridNames = True
    End Sub
    Dim Standalone As Boolean
    Dim serv As LorraFenWCF.Service1Client
    Private Sub eLInfo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtMessage.Focus()
        ' Ctrl+End moves the caret after any text Load appended, following the focus set just
        ' above.
        My.Computer.Keyboard.SendKeys("^{END}")
    End Sub
    ''' <summary>
    ''' Fetches one DataSet for LicenseCode. Row 0 of table 0 fills the text boxes, table 2 feeds
    ''' grdFeatures and table 1 feeds grdCurrent. Every column is addressed by position, so the
    ''' service's column order must match these indices.
    ''' </summary>
    Friend Sub LoadInfo()
        If Trim(LicenseCode) = "" Then Return
        Dim hasError As Boolean
        ' hasError is read after the call. When True, a Deactivate button column is added to
        ' grdCurrent at the end of this method.
        Dim ds As DataSet = wel.getAllLicenseInfo(LicenseCode, hasError)
        ' Only row 0 of table 0 is read, so that table needs at least one row.
        txtActiveCount.Text = ds.Tables(0).Rows(0)("numactivations")
        txtCompany.Text = ds.Tables(0).Rows(0)("shafercompanyid")
        txtEnabled.Text = ds.Tables(0).Rows(0)("enabledforuse")
        txtEndDate.Text = ds.Tables(0).Rows(0)("subscriptionenddate")
        txtLicenseCode.Text = ds.Tables(0).Rows(0)("LicenseCode")
        txtType.Text = ds.Tables(0).Rows(0)("licensetype")
        ' Field 17 is compared after ToUpper, so any casing of "standalone" sets the flag. The
        ' flag decides which seat columns show here and in the tab-change handler.
        If ds.Tables(0).Rows(0)(17).ToString.ToUpper = "STANDALONE" Then
            Standalone = True
        Else
            Standalone = False
        End If

        grdFeatures.Columns.Clear()
        grdFeatures.DataSource = ds.Tables(2)
        ' Column 0 is the narrow check column. RefreshData treats a True value there as "include
        ' this feature" in its queries.
        grdFeatures.Columns(0).HeaderText = ""
        grdFeatures.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        grdFeatures.Columns(0).Width = 25
        If Standalone Then
            grdFeatures.Columns(1).HeaderText = "Standalone"
        Else
            grdFeatures.Columns(1).HeaderText = "Network"
        End If
        grdFeatures.Columns(2).HeaderText = "Version"
        ' Columns 3 and 4 stay hidden but are read by grdFeatures_CellPainting, where a "YES" in
        ' either colours the row.
        grdFeatures.Columns(3).Visible = False
        grdFeatures.Columns(4).Visible = False
        grdFeatures.Columns(5).HeaderText = "Seats"
        grdFeatures.Columns(6).HeaderText = "In Use"
        ' Standalone licenses hide Seats and In Use. The fill column moves so the last visible
        ' column takes the spare width.
        If Standalone Then
            grdFeatures.Columns(5).Visible = False
            grdFeatures.Columns(6).Visible = False
            grdFeatures.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            grdFeatures.Columns(5).Visible = True
            grdFeatures.Columns(6).Visible = True
            grdFeatures.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
        grdFeatures.Columns(7).Visible = False

        grdFeatures.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        grdFeatures.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        grdFeatures.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        grdFeatures.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        grdFeatures.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
        grdFeatures.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable

        ' Columns 1 to 6 become read-only, leaving the column 0 check box as the only editable
        ' cell.
        grdFeatures.Columns(1).ReadOnly = True
        grdFeatures.Columns(2).ReadOnly = True
        grdFeatures.Columns(3).ReadOnly = True
        grdFeatures.Columns(4).ReadOnly = True
        grdFeatures.Columns(5).ReadOnly = True
        grdFeatures.Columns(6).ReadOnly = True


        grdFeatures.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        grdFeatures.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grdFeatures.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grdFeatures.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grdFeatures.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grdFeatures.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        grdCurrent.Columns.Clear()
        ' Column 1 of this table holds the computer ID that the Deactivate button sends.
        grdCurrent.DataSource = ds.Tables(1)
        grdCurrent.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
        grdCurrent.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        grdCurrent.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable

        grdCurrent.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        grdCurrent.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        grdCurrent.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        grdCurrent.Columns(0).HeaderText = "Computer Name"
        grdCurrent.Columns(1).HeaderText = "Computer ID"
        grdCurrent.Columns(2).HeaderText = "Application/Feature Usage"

        If Standalone Then
            grdCurrent.Columns(2).Visible = False
            grdCurrent.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            grdCurrent.Columns(2).Visible = True
            grdCurrent.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        ' The button column is added after the three bound columns, so it gets index 3, which
        ' grdCurrent_CellContentClick tests for.
        If hasError Then
            Dim button As New DataGridViewButtonColumn()
            button.HeaderText = "Deactivate"
            button.CellTemplate.Value = "Deactivate"
            grdCurrent.Columns.Add(button)
        End If

    End Sub
    ''' <summary>
    ''' Sends the SQL text through serv and returns only the first table of the result. Load must
    ''' have created serv before this runs.
    ''' </summary>
    Public Function GetData(ByVal sql As String) As DataTable
        Dim ds As DataSet = serv.GetDataTable(sql)
        Return ds.Tables(0)
    End Function
    Private Sub btnGet_Click(sender As Object, e As EventArgs) Handles btnGet.Click
        ' Takes the typed code and flags grdNames for reload. It then moves to tab index 0 before
        ' reloading the license data.
        LicenseCode = txtLicenseCode.Text.Trim
        RefreshGridNames = True
        tabControlMain.SelectedIndex = 0
        LoadInfo()
    End Sub

    Private Sub grdCurrent_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdCurrent.CellContentClick
        ' Index 3 is the button column added by LoadInfo. URL-decoding turns '+' into a space, so
        ' spaces are turned back into '+'. For example, "ab+cd" decodes to "ab cd" and returns to
        ' "ab+cd". Any %xx sequences stay decoded.
        If e.ColumnIndex = 3 Then
            Dim row As DataGridViewRow
            row = grdCurrent.Rows(e.RowIndex)
            Dim ResponseMsg As String
            wel.DeactivateLicense(System.Web.HttpUtility.UrlDecode(LicenseCode).Replace(" ", "+"), System.Web.HttpUtility.UrlDecode(row.Cells(1).Value.ToString.Trim).Replace(" ", "+"), ResponseMsg)
            ' Only the service's reply is shown; the grid is not reloaded afterwards.
            ShowMessage(ResponseMsg, MessageBoxButtons.OK, MessageBoxIcon.None, Nothing, -1, MessageBoxDefaultButton.Button1, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Colours each data cell as it paints; the header row has index -1 and is skipped. A row is
    ''' green when hidden column 3 or 4 holds "YES". In such a row, the In Use cell (column 6) turns
    ''' orange when it equals Seats (column 5), for example 5 seats and 5 in use. Every other row
    ''' uses the control colour.
    ''' </summary>
    Private Sub grdFeatures_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles grdFeatures.CellPainting
        If e.RowIndex >= 0 Then
            e.CellStyle.ForeColor = Color.Black
            e.CellStyle.SelectionForeColor = Color.Black
            If grdFeatures.Rows(e.RowIndex).Cells(3).Value = "YES" Or grdFeatures.Rows(e.RowIndex).Cells(4).Value = "YES" Then
                e.CellStyle.BackColor = ColorGreen
                e.CellStyle.SelectionBackColor = ColorGreen
                If grdFeatures.Rows(e.RowIndex).Cells(5).Value = grdFeatures.Rows(e.RowIndex).Cells(6).Value AndAlso e.ColumnIndex = 6 Then
                    e.CellStyle.BackColor = Color.Orange
                    e.CellStyle.SelectionBackColor = Color.Orange
                End If
            Else
                e.CellStyle.BackColor = SystemColors.Control
                e.CellStyle.SelectionBackColor = SystemColors.Control
            End If
        End If
    End Sub

    Private Sub tabControlMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabControlMain.SelectedIndexChanged
        ' A control has one parent, so adding pnlCurrent here moves the shared feature grid and
        ' filters from the previous tab onto this one.
        Me.tabControlMain.SelectedTab.Controls.Add(pnlCurrent)
        ' SendToBack puts the panel at the back of the tab's z-order, which also sets where
        ' docking places it among the tab's other controls.
        pnlCurrent.SendToBack()

        If tabControlMain.SelectedTab Is tbCurrent Then

            ' The check column is hidden on this tab because the license view runs no filtered
            ' query.
            grdFeatures.Columns(0).Visible = False
            grdFeatures.Columns(1).Visible = True
            grdFeatures.Columns(3).Visible = False
            grdFeatures.Columns(4).Visible = False
            grdFeatures.Columns(5).Visible = False
            grdFeatures.Columns(6).Visible = True
            grdFeatures.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            If Standalone Then
                grdFeatures.Columns(5).Visible = False
                grdFeatures.Columns(6).Visible = False
                grdFeatures.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                grdFeatures.Columns(5).Visible = True
                grdFeatures.Columns(6).Visible = True
                grdFeatures.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If

            chkAllFeatures.Visible = False
            chkAllNames.Visible = False
            Splitter1.Visible = False
            pnlDate.Visible = False
            pnlComputerName.Visible = False
            ' With the date, name and splitter controls hidden, the feature grid takes the whole
            ' panel.
            grdFeatures.Dock = DockStyle.Fill
        Else
            grdFeatures.Columns(0).Visible = True
            grdFeatures.Columns(1).Visible = True
            grdFeatures.Columns(3).Visible = False
            grdFeatures.Columns(4).Visible = False
            grdFeatures.Columns(5).Visible = False
            grdFeatures.Columns(6).Visible = False

            grdFeatures.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            grdFeatures.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            chkAllFeatures.Visible = True
            ' The check box is placed again at (4, 3) each time the panel moves to a report tab.
            chkAllFeatures.Location = New Point(4, 3)
            chkAllNames.Visible = True
            Splitter1.Visible = True
            pnlDate.Visible = True
            pnlComputerName.Visible = True
            grdFeatures.Dock = DockStyle.Top
            ' Report tabs requery at once so the grid and chart match the current checks and
            ' dates.
            RefreshData()
        End If
    End Sub
    Private Sub chkAllNames_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllNames.CheckedChanged
        ' Every name row is set to the check box state first, so RefreshData runs once rather than
        ' once per row.
        For i As Integer = 0 To grdNames.Rows.Count - 1
            grdNames.Rows(i).Cells(0).Value = chkAllNames.Checked
        Next

        RefreshData()
    End Sub

    Private Sub chkAllFeatures_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllFeatures.CheckedChanged
        ' Sets every feature check to the box state, then requeries once.
        For i As Integer = 0 To grdFeatures.Rows.Count - 1
            grdFeatures.Rows(i).Cells(0).Value = chkAllFeatures.Checked
        Next
        RefreshData()
    End Sub


    ''' <summary>
    ''' Writes the grid of the selected tab to a chosen CSV file. Headers go out just before the
    ''' first row. A cell containing a comma, quote, CR or LF is wrapped in quotes with inner quotes
    ''' doubled, so a"b,c becomes "a""b,c". The editing placeholder row is skipped.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            Dim datagrid As DataGridView
            If tabControlMain.SelectedTab Is tbConcurrent Then
                datagrid = grdConcurrent
            ElseIf tabControlMain.SelectedTab Is tbCurrent Then
                datagrid = grdCurrent
            ElseIf tabControlMain.SelectedTab Is tbDuration Then
                datagrid = grdDuration
            ElseIf tabControlMain.SelectedTab Is tbErrors Then
                datagrid = grdErrors
            ElseIf tabControlMain.SelectedTab Is tbHistory Then
                datagrid = grdHist
            End If


            Dim csvPath As String = ""

            Dim save As New SaveFileDialog()
            save.FileName = "LorraFen.csv"
            save.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            save.Filter = "csv files (*.csv)|*.csv|All files (*.*)|*.*"

            If save.ShowDialog = DialogResult.OK Then
                csvPath = save.FileName
                Dim sDel = ","

                Dim strBuilder As StringBuilder = New StringBuilder()

                ' The header line is written inside this loop, so a grid with no rows produces an
                ' empty file.
                For X = 0 To datagrid.Rows.Count - 1
                    Dim row(0 To datagrid.Columns.Count - 1) As String
                    If X.Equals(0) Then ' print the column headers
                        For i = 0 To datagrid.Columns.Count - 1
                            row(i) = datagrid.Columns(i).HeaderText
                        Next
                        strBuilder.AppendLine(String.Join(sDel, row))
                    End If

                    For Y = 0 To datagrid.Columns.Count - 1
                        If Not datagrid.Rows(X).IsNewRow Then row(Y) = datagrid(Y, X).Value.ToString
                        If Not datagrid.Rows(X).IsNewRow AndAlso row(Y).IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then row(Y) = """" & row(Y).Replace("""", """""") & """"
                    Next
                    If Not datagrid.Rows(X).IsNewRow Then strBuilder.AppendLine(String.Join(sDel, row))
                Next

                IO.File.WriteAllText(csvPath, strBuilder.ToString())
            End If

            ShowMessage("File saved To: " & csvPath, MessageBoxButtons.OK, MessageBoxIcon.None, Nothing, -1, MessageBoxDefaultButton.Button1, Nothing)
        Catch ex As Exception
            ' Any failure, including from the file write, is shown through ShowMessage instead of
            ' ending the handler.
            ShowMessage(ex, Nothing, "")
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing while Loading. It reloads grdNames when flagged, builds quoted lists of the
    ''' checked features and computer IDs, and picks the SQL template, grid, chart and x field for
    ''' the selected tab. It fills the placeholders and binds the result; a failure empties the grid
    ''' and shows the exception text.
    ''' </summary>
    Sub RefreshData()
        If Loading Then Return
        If RefreshGridNames Then
            ' Single quotes in the license code are doubled for the query text. Names are cut at
            ' the first backslash, so "PC01\ops" becomes "PC01". AcceptChanges then marks those
            ' edits as unchanged.
            Dim DT As DataTable = GetData("SELECT distinct  True as 'Check', ComputerName as 'Name', computerID as 'ID' FROM Item where LicenseCode = '" & Replace(LicenseCode, "'", "''") & "' order by ComputerName")
            For Each r As DataRow In DT.Rows
                Dim s2 As String = r(1).ToString
                If s2.Contains("\") Then
                    s2 = s2.Substring(0, s2.IndexOf("\"))
                End If
                r(1) = s2
            Next
            DT.AcceptChanges()
            grdNames.DataSource = DT
            RefreshGridNames = False
        End If

        Dim sql As String = ""
        Dim datagrid As DataGridView
        Dim chart As DataVisualization.Charting.Chart
        Dim ChartType As DataVisualization.Charting.SeriesChartType
        Dim xfield As String = ""
        Dim moduleName As String

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim names As String = ""
            For i As Integer = 0 To grdFeatures.Rows.Count - 1
                If grdFeatures.Rows(i).Cells(0).Value = True Then
                    ' Feature names get an "AFT " prefix unless they already have it. Each is
                    ' quoted with single quotes doubled and followed by a comma. For example,
                    ' Designer becomes 'AFT Designer', and Substring then drops the final comma.
                    moduleName = grdFeatures.Rows(i).Cells(1).Value.ToString.Trim
                    If Not moduleName.StartsWith("AFT ") Then moduleName = "AFT " & moduleName
                    names = names & "'" & Replace(moduleName, "'", "''") & "',"
                End If
            Next
            If names.Length > 0 Then
                names = names.Substring(0, names.Length - 1)
            Else
                ' With nothing checked, the placeholder gets ('') so the IN list is never blank
                ' text.
                names = "('')"
            End If

            Dim users As String = ""
            For i As Integer = 0 To grdNames.Rows.Count - 1
                ' A name row counts as checked when its check cell's text is "1". Its ID from
                ' column 2 is then added the same way as the feature names.
                If grdNames.Rows(i).Cells(0).Value.ToString = "1" Then

                    users = users & "'" & Replace(grdNames.Rows(i).Cells(2).Value.ToString, "'", "''") & "',"

                End If
            Next
            If users.Length > 0 Then
                users = users.Substring(0, users.Length - 1)
            Else
                users = "('')"
            End If


            ' Select Case True runs the first case whose test holds. The license tab restores the
            ' cursor and returns. The concurrent tab sets no chart, so only its grid is filled.
            Select Case True

                Case tabControlMain.SelectedTab Is tbCurrent
                    Me.Cursor = Cursors.Default
                    Return
                Case tabControlMain.SelectedTab Is tbDuration
                    sql = DurationSQL
                    datagrid = grdDuration
                    chart = grDuration
                    xfield = "Application/Module"
                    ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
                Case tabControlMain.SelectedTab Is tbConcurrent
                    sql = GeneralSQL
                    datagrid = grdConcurrent
                    ChartType = DataVisualization.Charting.SeriesChartType.Line
                    xfield = "Date"
                Case tabControlMain.SelectedTab Is tbHistory
                    sql = GeneralSQL
                    datagrid = grdHist
                    chart = grHistory
                    xfield = "Date"
                Case tabControlMain.SelectedTab Is tbErrors
                    sql = ErrorSQL
                    datagrid = grdErrors
                    chart = grErrors
                    xfield = "Date"
            End Select
            sql = sql.Replace("{MODULES}", names).Replace("{USERS}", users)
            ' Dates are written as year-month-day without padding, so day 5 of month 3 gives
            ' 'Y-3-5'. The end bound is the day after dtEnd with a strict "<", so rows from the
            ' whole end day are kept.
            sql = sql.Replace("{STARTDATE}", "'" & dtStart.Value.Year & "-" & dtStart.Value.Month & "-" & dtStart.Value.Day & "'")
            Dim dayAfterEnd As Date = dtEnd.Value.AddDays(1)
            sql = sql.Replace("{ENDDATE}", "'" & dayAfterEnd.Year & "-" & dayAfterEnd.Month & "-" & dayAfterEnd.Day & "'")
            Dim dt2 As DataTable = GetData(sql)
            datagrid.DataSource = dt2

            ' DataBindTable creates series from the table's columns with xfield as the X values.
            ' Each series then gets the chosen chart type.
            If chart IsNot Nothing Then
                chart.Series.Clear()
                chart.DataBindTable(dt2.DefaultView, xfield)
                For Each series As DataVisualization.Charting.Series In chart.Series
                    series.ChartType = ChartType
                Next
            End If
        Catch ex As Exception
            ' Clears the bound grid so it does not keep showing results from an earlier filter
            ' after a failed query.
            If datagrid IsNot Nothing Then datagrid.DataSource = Nothing
            MsgBox(ex.ToString)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Check box edits stay pending until committed. CommitEdit puts the new value into the cell
    ''' before RefreshData reads column 0.
    ''' </summary>
    Private Sub grdFeatures_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdFeatures.CellContentClick
        If e.ColumnIndex = 0 Then
            grdFeatures.UpdateCellValue(e.ColumnIndex, e.RowIndex)
            grdFeatures.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)
            RefreshData()
        End If
    End Sub

    Private Sub grdNames_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdNames.CellContentClick
        ' Same commit-then-query step for the name checks, so the clicked row's new state is part
        ' of the user list.
        If e.ColumnIndex = 0 Then
            grdNames.UpdateCellValue(e.ColumnIndex, e.RowIndex)
            grdNames.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)
            RefreshData()
        End If
    End Sub

    ''' <summary>
    ''' CloseUp fires only when the drop-down calendar closes, so typing a date does not requery.
    ''' </summary>
    Private Sub dtStart_CloseUp(sender As Object, e As EventArgs) Handles dtStart.CloseUp
        RefreshData()
    End Sub

    Private Sub dtEnd_CloseUp(sender As Object, e As EventArgs) Handles dtEnd.CloseUp
        RefreshData()
    End Sub

    Private Sub eLInfo_ForeColorChanged(sender As Object, e As EventArgs) Handles Me.ForeColorChanged

    End Sub

    ''' <summary>
    ''' Template that RefreshData fills with {MODULES}, {USERS}, {STARTDATE} and {ENDDATE}. It
    ''' serves both the history and concurrent tabs.
    ''' </summary>
    Dim GeneralSQL As String = "Select ComputerName as 'Computer Name', ComputerID as 'eLicense Computer ID', FeatureCode as 'Application/Module', Created as 'Date', Duration as 'Duration (Minutes)' from Item where FeatureCode in ({MODULES}) and ComputerId in  ({USERS})  and StartDate > {STARTDATE} and StartDate < {ENDDATE} "
    ''' <summary>
    ''' Same filters as above, but it totals Duration per computer and feature for the duration grid
    ''' and stacked chart.
    ''' </summary>
    Dim DurationSQL As String = "SELECT ComputerName AS 'Computer Name', FeatureCode AS 'Application/Module', Sum(Duration) AS 'Duration (Minutes) Total' FROM Item  where FeatureCode in ({MODULES}) and ComputerId in  ({USERS})  and StartDate > {STARTDATE} and StartDate < {ENDDATE}  GROUP BY ComputerName, FeatureCode ORDER BY ComputerName, FeatureCode"
    ''' <summary>
    ''' Filters ErrorCode by the same feature list and Date by the same range.
    ''' </summary>
    Dim ErrorSQL As String = "SELECT LicenseCodeID AS 'Computer Name', Date, ErrorCode as 'Application/Module', Description FROM Error  where ErrorCode in ({MODULES}) and ComputerId in ({USERS})  and Date > {STARTDATE} and Date < {ENDDATE} "
    Dim DurationTransformSQL As String = "TRANSFORM Sum(SumofDuration.[SumOfDuration]) / 60 AS Total SELECT SumofDuration.[ComputerName] as [Computer Name] FROM SumofDuration  where FeatureCode in ({MODULES}) and ComputerId in  ({USERS})  GROUP BY SumofDuration.[ComputerName]  PIVOT SumofDuration.[Application/Module] "
    Dim ConcurrentSQL As String = "TRANSFORM Count(SumofDuration.[ComputerName]) AS [Count]  SELECT SumofDuration.[ComputerName], SumofDuration.[Application/Module], Count(SumofDuration.[ComputerName]) AS [Total Of Computer Name] FROM SumofDuration  where FeatureCode in ({MODULES}) and ComputerId in  ({USERS})  GROUP BY SumofDuration.[ComputerName], SumofDuration.[Application/Module]  PIVOT SumofDuration.[Date] "
    Dim ConcurrentSQL2 As String = "TRANSFORM Count(SumofDuration.[ComputerName]) AS [Total Of ComputerName]  SELECT SumofDuration.[Date], Count(SumofDuration.[ComputerName]) AS [Total] FROM SumofDuration  where FeatureCode in ({MODULES}) and ComputerId in  ({USERS})  GROUP BY SumofDuration.[Date]  PIVOT SumofDuration.[Application/Module] "
    ''' <summary>
    ''' When True, the next RefreshData reloads grdNames from the Item table and then clears this
    ''' flag.
    ''' </summary>
    Dim RefreshGridNames As Boolean

End Class
