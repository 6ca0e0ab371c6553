Imports System.Reflection

''' <summary>
''' Drives eLInfo as a user would: opens it as Sub Main does, raises the grid events that a click
''' raises, and answers the dialogs that the form opens so that none blocks the run.
''' </summary>
Module Ui
    Public Const NetworkLicence As String = "4410-7730-2291-0065"
    Public Const StandaloneLicence As String = "4410-5512-8803-0142"

    ''' <summary>
    ''' Opens eLInfo with the registration file that the README's start command uses.
    ''' </summary>
    Public Function OpenInfo() As eLInfo
        WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        Dim form As New eLInfo
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' The licence code box, which the designer keeps private.
    ''' </summary>
    Public Function LicenceCodeBox(form As eLInfo) As TextBox
        Return CType(form.Controls.Find("txtLicenseCode", True).Single, TextBox)
    End Function

    ''' <summary>
    ''' Calls a control's protected On... method, as a mouse click on it would.
    ''' </summary>
    Public Sub Raise(target As Control, method As String, args As EventArgs)
        target.GetType.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Public Sub ClickCell(grid As DataGridView, column As Integer, row As Integer)
        Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(column, row))
    End Sub

    ''' <summary>
    ''' Clicks the check box in the first column of a row: it toggles while the cell is edited.
    ''' </summary>
    Public Sub ClickCheckBox(grid As DataGridView, row As Integer)
        grid.CurrentCell = grid(0, row)
        grid.BeginEdit(False)
        Dim cell As DataGridViewCheckBoxCell = CType(grid.CurrentCell, DataGridViewCheckBoxCell)
        cell.EditingCellFormattedValue = Not CBool(cell.EditingCellFormattedValue)
        grid.NotifyCurrentCellDirty(True)
        ClickCell(grid, 0, row)
    End Sub

    ''' <summary>
    ''' Runs action and returns the text of each message box it showed, answering each with OK. A
    ''' save dialog is answered with saveAs, or cancelled where saveAs is Nothing.
    ''' </summary>
    Public Function Dialogs(action As Action, Optional saveAs As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList
                    If TypeOf dialog Is eLInfo OrElse Not dialog.Visible Then Continue For
                    Dim text As FieldInfo = dialog.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    If text IsNot Nothing Then
                        messages.Add(CStr(text.GetValue(dialog)))
                        dialog.Close()
                    Else
                        Dim controls = All(dialog)
                        If saveAs IsNot Nothing Then
                            controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = saveAs
                        End If
                        controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = If(saveAs Is Nothing, "Cancel", "Save")).PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function

    Private Function All(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(All(child))
        Next
        Return found
    End Function

    ''' <summary>
    ''' The colour that the grid paints at the top left of a cell.
    ''' </summary>
    Public Function CellColour(grid As DataGridView, column As Integer, row As Integer) As Color
        Using picture As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(picture, New Rectangle(0, 0, grid.Width, grid.Height))
            Dim cell As Rectangle = grid.GetCellDisplayRectangle(column, row, False)
            Return picture.GetPixel(cell.Left + 2, cell.Top + 2)
        End Using
    End Function

    ''' <summary>
    ''' The rows of a grid as the texts of their cells.
    ''' </summary>
    Public Function Rows(grid As DataGridView) As List(Of String())
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
            Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value)).ToArray).ToList
    End Function
End Module
