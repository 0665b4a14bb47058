''' <summary>
''' Form that lists the entered performance records of the current task's recurrence in a grid and
''' shows their goal and actual totals in labels. On load, PrepareGridForPerfTrack builds six
''' columns in a fixed order. LoadGridWithPerformance then creates rows with CreateCells against
''' that grid and writes cells by index 0 to 5, so the two must agree on column order.
''' LoadGridWithPerformanceAlignTotals places the three total labels from right to left inside the
''' totals panel.
''' </summary>
Public Class frmDetailsPerformance

#Region " Form Events "

    Private Sub frmDetailsPerformance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns must exist before loading, because each new row takes its cells from the grid's
        ' current columns.
        PrepareGridForPerfTrack(Me.GridTaskPerf)
        LoadGridWithPerformance(App.CurTask.TaskID)
    End Sub

#End Region

#Region " Grid Work Routines "

    ''' <summary>
    ''' Reads the task and its recurrence, then walks the matching occurrences in EndDate order,
    ''' adding one row per record and keeping Goal and Total as it goes.
    ''' </summary>
    Private Sub LoadGridWithPerformance(ByVal theTaskId As Long)
        Dim localDB As New Db()
        Dim lsSQL As String
        Dim Goal As Single
        Dim RowGoal As Single
        Dim Actual As Single
        Dim Total As Single
        Dim newRow As DataGridViewRow

        Dim AddMe As Boolean
        Dim aTask As New Task
        Dim aTR As TaskRecurrence

        AddMe = False

        With Me.GridTaskPerf
            .Rows.Clear()
            aTask.SetDefaults()
            aTask.TaskID = theTaskId
            aTask.LoadFromDB()
            ' Nothing is queried unless the task ID is positive and the task is flagged as
            ' recurring. Otherwise the grid stays cleared and the labels keep their previous text.
            If (aTask.TaskID > 0) AndAlso (aTask.TaskIsRecurrence = True) Then
                aTR = New TaskRecurrence
                aTR.TaskID = aTask.TaskID
                aTR.LoadFromDbWithTaskID()

                If (aTR.RecID > 0) Then
                    lsSQL = "SELECT * FROM Occurrences WHERE"
                    ' Only live occurrences that are performance entries with a value entered, and
                    ' whose goal task is this task, are read. The EndDate order makes the Total
                    ' column a running figure in date order.
                    lsSQL = lsSQL & " IsArchived = FALSE AND IsDeleted = FALSE AND IsPerformance = TRUE AND PerformanceEntered = TRUE AND GoalTaskID = " & aTask.TaskID.ToString & " ORDER BY EndDate"
                    localDB.OLEStr = lsSQL

                    localDB.DBOpen()
                    localDB.DBRead()

                    ' The totals restart at zero on every load, so reloading never adds to earlier
                    ' figures.
                    Goal = 0
                    Total = 0

                    Do While (localDB.DataRead.Read())
                        ' Any row whose fields fail to convert is skipped without notice. If the
                        ' failure comes after the accumulators are updated, that row's values
                        ' still count in the label totals.
                        Try
                            Actual = CType(localDB.DataRead("PerformanceActual"), Single)
                            RowGoal = CType(localDB.DataRead("PerformanceGoal"), Single)


                            ' With AddToBalance, rows with actuals 3 and 5 and goals 4 and 4 give
                            ' Total 3, then 8, and Goal 8. With any other style, each row replaces
                            ' the figures, giving Total 5 and Goal 4, the last row's values.
                            If aTR.PerformanceContStyle = SMod.PTContributionStyle.AddToBalance Then
                                Total += Actual
                                Goal += RowGoal
                            Else
                                Total = Actual
                                Goal = RowGoal
                            End If

                            newRow = New DataGridViewRow
                            newRow.CreateCells(Me.GridTaskPerf)
                            newRow.Height = 20
                            newRow.Cells(0).Value = localDB.DataRead("ID")

                            If CType(localDB.DataRead("PerformanceEntered"), Boolean) = True Then
                                ' A goal above the actual marks the row as not achieved. An equal
                                ' or higher actual counts as completed, so goal 5 and actual 5
                                ' shows the completed icon.
                                If RowGoal > Actual Then
                                    newRow.Cells(1).Value = Me.ilstTasks.Images("todayTaskNotAchieved")
                                Else
                                    newRow.Cells(1).Value = Me.ilstTasks.Images("todayTaskCompleted")
                                End If
                            Else
                                newRow.Cells(1).Value = Me.ilstTasks.Images("todayTaskActive")
                            End If

                            ' Only the date part of EndDate is shown, converted by
                            ' App.ConvertDateToPersian.
                            newRow.Cells(2).Value = App.ConvertDateToPersian(CType(localDB.DataRead("EndDate").Date, DateTime), False).ToString
                            newRow.Cells(3).Value = CType(localDB.DataRead("PerformanceGoal"), Single).ToString
                            newRow.Cells(4).Value = CType(localDB.DataRead("PerformanceActual"), Single).ToString
                            ' Shows the accumulated figure up to this row, not the row's own
                            ' actual value.
                            newRow.Cells(5).Value = Total.ToString
                            .Rows.Add(newRow)

                            ' The row whose ID matches the app's current contribution is
                            ' preselected.
                            If App.CurContributionID = CType(localDB.DataRead("ID"), Long) Then
                                AddMe = True
                                newRow.Selected = True
                            End If
                        Catch eX As Exception

                        End Try
                    Loop

                    ' These labels show the figures left after the last row: sums under
                    ' AddToBalance, otherwise the last row's values.
                    Me.lblPerfGoal.Text = Goal.ToString
                    Me.lblPerfActual.Text = Total.ToString


                    localDB.DBClose()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Right-aligns the actual label in the panel, leaving 21 pixels when the grid is visible and 2
    ''' when it is not. The goal label is placed 102 pixels further left, and the caption label sits
    ''' directly left of it. With a panel width of 400, an actual-label width of 50 and the grid
    ''' visible, the actual label's Left is 329. A goal label of width 40 then gets 329 − 142 = 187.
    ''' </summary>
    Private Sub LoadGridWithPerformanceAlignTotals()
        If Me.GridTaskPerf.Visible = True Then
            Me.lblPerfActual.Left = Me.pnlPerfTotals.Width - (Me.lblPerfActual.Width + 21)
        Else
            Me.lblPerfActual.Left = Me.pnlPerfTotals.Width - (Me.lblPerfActual.Width + 2)
        End If
        Me.lblPerfGoal.Left = Me.lblPerfActual.Left - (Me.lblPerfGoal.Width + 102)
        Me.lblPerfTotals.Left = Me.lblPerfGoal.Left - Me.lblPerfTotals.Width
    End Sub

    ''' <summary>
    ''' Rebuilds the columns in this fixed order: hidden ID, status image, date, goal, actual,
    ''' total.
    ''' </summary>
    Private Sub PrepareGridForPerfTrack(ByVal theGrid As DevComponents.DotNetBar.Controls.DataGridViewX)
        Dim nColumn As DataGridViewTextBoxColumn
        Dim nColumnImage As DataGridViewImageColumn
        Dim aStyle As DataGridViewCellStyle

        With theGrid
            .Columns.Clear()
            nColumn = New DataGridViewTextBoxColumn
            nColumnImage = New DataGridViewImageColumn
            aStyle = New DataGridViewCellStyle


            nColumn = New DataGridViewTextBoxColumn
            nColumn.Name = "IDCol"
            nColumn.Visible = False
            nColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            aStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            nColumn.DefaultCellStyle = aStyle
            .Columns.Add(nColumn)

            nColumnImage = New DataGridViewImageColumn
            nColumnImage.Name = "CurStatCol"
            nColumnImage.SortMode = DataGridViewColumnSortMode.NotSortable
            nColumnImage.HeaderText = " "
            nColumnImage.ImageLayout = DataGridViewImageCellLayout.Stretch
            ' The second ImageLayout assignment replaces the first, so images are drawn at their
            ' normal size.
            nColumnImage.ImageLayout = DataGridViewImageCellLayout.Normal
            nColumnImage.Width = 25
            nColumnImage.MinimumWidth = 25
            nColumnImage.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns.Add(nColumnImage)

            nColumn = New DataGridViewTextBoxColumn
            nColumn.Name = "TitleCol"
            nColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            nColumn.HeaderText = "تـاریـخ هـدف جـزء"
            nColumn.DefaultCellStyle = aStyle
            nColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            nColumn.DefaultCellStyle = aStyle
            .Columns.Add(nColumn)

            nColumn = New DataGridViewTextBoxColumn
            nColumn.Name = "GoalCol"
            nColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            nColumn.HeaderText = "هـدف جـزء"
            ' This new style object is shared by the goal, actual and total columns, so a change
            ' to it affects all three. The earlier style stays with the ID and date columns.
            aStyle = New DataGridViewCellStyle
            aStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            nColumn.DefaultCellStyle = aStyle
            nColumn.Width = 100
            nColumn.MinimumWidth = 100
            nColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns.Add(nColumn)

            nColumn = New DataGridViewTextBoxColumn
            nColumn.Name = "ActualCol"
            nColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            nColumn.HeaderText = "هـدف واقـعـی"
            nColumn.DefaultCellStyle = aStyle
            nColumn.Width = 100
            nColumn.MinimumWidth = 100
            nColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns.Add(nColumn)

            nColumn = New DataGridViewTextBoxColumn
            nColumn.Name = "TotalCol"
            nColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            nColumn.HeaderText = "مـجـمـوع "
            nColumn.DefaultCellStyle = aStyle
            nColumn.Width = 100
            nColumn.MinimumWidth = 100
            nColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns.Add(nColumn)

            .AllowUserToResizeColumns = False
        End With
    End Sub

#End Region


End Class
