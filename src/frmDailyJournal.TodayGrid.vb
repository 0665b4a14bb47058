' Builds the right-click menu for occurrence rows, fills GridToday from
' App.ScheduleView.ScheduleItems, and refreshes the performance-tracking panel for App.CurSched.
' LoadGridWithToday filters items by the view date and by App.Settings.TodayView. It writes each
' item's index in ScheduleItems into column 0, so a row can be mapped back to its item. It also
' keeps App.CurSched pointing at a shown row, or resets it when nothing is shown.
' UpdatePerformancePanel reads only App.CurSched, so it reflects a new selection only when run
' after the grid load has updated it.
Imports DevComponents.DotNetBar

Partial Public Class frmDailyJournal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "Subs"

#Region "Occs"
    Private Sub LoadOccsContextMenu()
        ' Clearing first lets repeated calls rebuild the menu instead of appending a second set of
        ' buttons.
        bOccsPopup.SubItems.Clear()

        'Edit Occ
        Dim bOccsEdit As New ButtonItem()
        bOccsEdit.Text = "ویـرایـش وظـیـفـۀ والـد ..."
        AddHandler bOccsEdit.Click, AddressOf OccsEditClick
        bOccsEdit.Image = My.Resources.edit
        bOccsPopup.SubItems.Add(bOccsEdit)

        'Edit Just occurrence 
        Dim bOccsEditOccOnly As New ButtonItem()
        bOccsEditOccOnly.Text = "فـقـط ویـرایـش ایـن رویـداد ..."
        AddHandler bOccsEditOccOnly.Click, AddressOf OccsEditOccOnlyClick
        bOccsEditOccOnly.Image = My.Resources.edit
        bOccsPopup.SubItems.Add(bOccsEditOccOnly)

        'Change priority
        Dim bOccsPriority As New ButtonItem()
        bOccsPriority.Text = "تـغـیـیـر اولـویـت ایـن رویـداد بـه  "
        ' BeginGroup draws a separator above this item, splitting the menu into edit, priority,
        ' roll-date, delete and status groups.
        bOccsPriority.BeginGroup = True

        ' Five priority buttons, each with its own handler, in the same A-to-E order that
        ' LoadGridWithToday maps to labels in column 5.
        Dim bOccsPriorityA As New ButtonItem()
        bOccsPriorityA.Text = "خـیـلـی مـهـم "
        AddHandler bOccsPriorityA.Click, AddressOf OccsPriorityAClick
        bOccsPriority.SubItems.Add(bOccsPriorityA)

        Dim bOccsPriorityB As New ButtonItem()
        bOccsPriorityB.Text = "مـهـم "
        AddHandler bOccsPriorityB.Click, AddressOf OccsPriorityBClick
        bOccsPriority.SubItems.Add(bOccsPriorityB)

        Dim bOccsPriorityC As New ButtonItem()
        bOccsPriorityC.Text = "عـادی "
        AddHandler bOccsPriorityC.Click, AddressOf OccsPriorityCClick
        bOccsPriority.SubItems.Add(bOccsPriorityC)

        Dim bOccsPriorityD As New ButtonItem()
        bOccsPriorityD.Text = "کـم اهـمـیـت "
        AddHandler bOccsPriorityD.Click, AddressOf OccsPriorityDClick
        bOccsPriority.SubItems.Add(bOccsPriorityD)

        Dim bOccsPriorityE As New ButtonItem()
        bOccsPriorityE.Text = "بـی اهـمـیـت "
        AddHandler bOccsPriorityE.Click, AddressOf OccsPriorityEClick
        bOccsPriority.SubItems.Add(bOccsPriorityE)

        bOccsPopup.SubItems.Add(bOccsPriority)

        'Roll date
        Dim bOccsRollDate As New ButtonItem()
        bOccsRollDate.Text = "تـغـیـیـر تـاریـخ اتـمـام ایـن رویـداد بـه  "
        Dim bOccsRollDateToday As New ButtonItem()
        ' The roll-date submenu holds three named-day buttons. A separator follows, then numbered
        ' buttons 1 to 7, each wired to its own handler.
        bOccsRollDate.BeginGroup = True
        bOccsRollDateToday.Text = "امـروز  "
        AddHandler bOccsRollDateToday.Click, AddressOf OccsRollTodayClick
        bOccsRollDate.SubItems.Add(bOccsRollDateToday)

        Dim bOccsRollDateTomorrow As New ButtonItem()
        bOccsRollDateTomorrow.Text = "فـردا  "
        AddHandler bOccsRollDateTomorrow.Click, AddressOf OccsRollTomorrowClick
        bOccsRollDate.SubItems.Add(bOccsRollDateTomorrow)

        Dim bOccsRollDayAfterTomorrow As New ButtonItem()
        bOccsRollDayAfterTomorrow.Text = "پـس فـردا  "
        AddHandler bOccsRollDayAfterTomorrow.Click, AddressOf OccsRollDayAfterTomorrowClick
        bOccsRollDate.SubItems.Add(bOccsRollDayAfterTomorrow)

        Dim bOccsRollDay1 As New ButtonItem()
        bOccsRollDay1.Text = "1"
        AddHandler bOccsRollDay1.Click, AddressOf OccsRollDay1Click
        bOccsRollDay1.BeginGroup = True
        bOccsRollDate.SubItems.Add(bOccsRollDay1)

        Dim bOccsRollDay2 As New ButtonItem()
        bOccsRollDay2.Text = "2"
        AddHandler bOccsRollDay2.Click, AddressOf OccsRollDay2Click
        bOccsRollDate.SubItems.Add(bOccsRollDay2)

        Dim bOccsRollDay3 As New ButtonItem()
        bOccsRollDay3.Text = "3"
        AddHandler bOccsRollDay3.Click, AddressOf OccsRollDay3Click
        bOccsRollDate.SubItems.Add(bOccsRollDay3)

        Dim bOccsRollDay4 As New ButtonItem()
        bOccsRollDay4.Text = "4"
        AddHandler bOccsRollDay4.Click, AddressOf OccsRollDay4Click
        bOccsRollDate.SubItems.Add(bOccsRollDay4)

        Dim bOccsRollDay5 As New ButtonItem()
        bOccsRollDay5.Text = "5"
        AddHandler bOccsRollDay5.Click, AddressOf OccsRollDay5Click
        bOccsRollDate.SubItems.Add(bOccsRollDay5)

        Dim bOccsRollDay6 As New ButtonItem()
        bOccsRollDay6.Text = " 6"
        AddHandler bOccsRollDay6.Click, AddressOf OccsRollDay6Click
        bOccsRollDate.SubItems.Add(bOccsRollDay6)

        Dim bOccsRollDay7 As New ButtonItem()
        bOccsRollDay7.Text = " 7"
        AddHandler bOccsRollDay7.Click, AddressOf OccsRollDay7Click
        bOccsRollDate.SubItems.Add(bOccsRollDay7)

        bOccsPopup.SubItems.Add(bOccsRollDate)

        'Delete 
        Dim bOccsDeleteAll As New ButtonItem()
        bOccsDeleteAll.Text = "حـذف تـمـام رویـدادهـای ایـن وظـیـفـه  "
        ' There are two delete actions: OccsDeleteAllClick covers the whole parent task, and
        ' OccsDeleteOccOnlyClick covers just this occurrence.
        AddHandler bOccsDeleteAll.Click, AddressOf OccsDeleteAllClick
        bOccsDeleteAll.BeginGroup = True
        bOccsDeleteAll.Image = My.Resources.delete
        bOccsPopup.SubItems.Add(bOccsDeleteAll)

        Dim bOccsDeleteOcconly As New ButtonItem()
        bOccsDeleteOcconly.Text = "فـقـط حـذف ایـن رویـداد "
        AddHandler bOccsDeleteOcconly.Click, AddressOf OccsDeleteOccOnlyClick
        bOccsDeleteOcconly.Image = My.Resources.delete
        bOccsPopup.SubItems.Add(bOccsDeleteOcconly)

        'Status
        Dim bOccsActive As New ButtonItem()
        bOccsActive.Text = "رویـداد فـعـال "
        bOccsActive.BeginGroup = True
        ' The three status buttons are plain buttons, so nothing in the menu shows which status
        ' the clicked item already has.
        AddHandler bOccsActive.Click, AddressOf OccsActivateClick
        bOccsPopup.SubItems.Add(bOccsActive)

        Dim bOccsCompleted As New ButtonItem()
        bOccsCompleted.Text = "انـتـخـاب ایـن رویـداد بـعـنـوان تـکـمـیـل "
        AddHandler bOccsCompleted.Click, AddressOf OccsCompletedClick
        bOccsPopup.SubItems.Add(bOccsCompleted)

        Dim bOccsNotCompleted As New ButtonItem()
        bOccsNotCompleted.Text = "انـتـخـاب ایـن رویـداد بـعـنـوان تـکـمـیـل نـشـده "
        AddHandler bOccsNotCompleted.Click, AddressOf OccsNotCompletedClick
        bOccsPopup.SubItems.Add(bOccsNotCompleted)

    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the today grid on each call and then restores a selection so App.CurSched always
    ''' matches a visible row or holds defaults.
    ''' </summary>
    Public Sub LoadGridWithToday()
        ' bSelected records whether the previous App.CurSched was found among the added rows.
        ' firstSchedItem keeps the first added item as the fallback.
        Dim bSelected As Boolean = False
        Dim firstSchedItem As New ScheduleItem
        Dim bFirstSchedItemset As Boolean = False

        Me.GridToday.Rows.Clear()
        For Each Item As ScheduleItem In App.ScheduleView.ScheduleItems

            Dim bAdd As Boolean = False

            ' An item passes if either of two conditions holds. The first: the view date is today,
            ' the item is active, and it started on or before today. The second: the item has an
            ' end date equal to the view date. For example, when viewing yesterday, an active
            ' open-ended item that started last week is skipped, while an item ending yesterday is
            ' kept whatever its status.
            If ((Item.StartDate.Date <= App.ScheduleView.ViewCurDate.Date) And (Item.CurStatus = SMod.Status.Active) And (App.ScheduleView.ViewCurDate.Date = Now.Date)) Or ((Item.EndDate.Date = App.ScheduleView.ViewCurDate.Date) And (Item.HasEndDate)) Then
                ' TodayView then narrows by status. Any setting other than the three named views
                ' admits every item that passed the date test.
                Select Case App.Settings.TodayView
                    Case SMod.TodayViews.Active
                        If Item.CurStatus = SMod.Status.Active Then bAdd = True
                    Case SMod.TodayViews.Completed
                        If Item.CurStatus = SMod.Status.Completed Then bAdd = True
                    Case SMod.TodayViews.NotAchieved
                        If Item.CurStatus = SMod.Status.NotCompleted Then bAdd = True
                    Case Else
                        bAdd = True
                End Select
            End If

            If bAdd Then

                If Not bFirstSchedItemset Then
                    firstSchedItem = Item
                    bFirstSchedItemset = True
                End If

                Dim row As New DataGridViewRow
                row.CreateCells(GridToday)
                row.Height = 20

                ' Array.IndexOf searches the whole array for each added row, so the stored index
                ' is the item's position in ScheduleItems, not its row number in the grid.
                row.Cells(0).Value = (Array.IndexOf(App.ScheduleView.ScheduleItems, Item)).ToString

                ' A status outside these three leaves cell 1 without an image.
                If Item.CurStatus = SMod.Status.Active Then
                    row.Cells(1).Value = ilstTasks.Images.Item("todayTaskActive")

                ElseIf Item.CurStatus = SMod.Status.Completed Then
                    row.Cells(1).Value = ilstTasks.Images.Item("todayTaskCompleted")

                ElseIf Item.CurStatus = SMod.Status.NotCompleted Then
                    row.Cells(1).Value = ilstTasks.Images.Item("todayTaskNotAchieved")

                End If

                ' Recurrence and performance icons are only set for recurring items. Non-recurring
                ' items get the "None" image in both columns 2 and 3.
                If Item.IsRecurrence Then
                    If Item.IsException Then
                        row.Cells(2).Value = ilstTasks.Images.Item("todayTaskException")
                    Else
                        row.Cells(2).Value = ilstTasks.Images.Item("todayTaskRecurring")
                    End If
                    If Item.IsPerformance Then
                        row.Cells(3).Value = ilstTasks.Images.Item("todayTask_perftrack")
                    Else
                        row.Cells(3).Value = ilstTasks.Images.Item("None")
                    End If
                Else
                    row.Cells(3).Value = ilstTasks.Images("None")
                    row.Cells(2).Value = ilstTasks.Images("None")
                End If

                row.Cells(4).Value = Item.ItemTitle.ToString

                ' Priority letters A to E map to one-character labels. Any other value leaves the
                ' cell as an empty string.
                Dim sPriority As String = ""
                If Item.ItemPriority = "A" Then sPriority = "خ"
                If Item.ItemPriority = "B" Then sPriority = "م"
                If Item.ItemPriority = "C" Then sPriority = "ع"
                If Item.ItemPriority = "D" Then sPriority = "ک"
                If Item.ItemPriority = "E" Then sPriority = "ب"
                row.Cells(5).Value = sPriority
                ' Column 7 defaults to "None" and is replaced only for active items with an end
                ' date.
                row.Cells(7).Value = ilstTasks.Images("None")

                If Item.HasEndDate Then
                    row.Cells(6).Value = App.ConvertDateToPersian(Item.EndDate, False)
                    If Item.CurStatus = SMod.Status.Active Then
                        ' The due-state icon is chosen as follows: past-due if the item ended
                        ' before today, the today icon if it ends today, and green if it ends
                        ' later and has already started. For example, start yesterday and end
                        ' tomorrow gives green. Start tomorrow and end next week matches no
                        ' branch, so the icon stays "None".
                        If Item.EndDate.Date < Now.Date Then
                            row.Cells(7).Value = ilstTasks.Images("statBull_pastdue")
                        ElseIf Item.EndDate.Date = Now.Date Then
                            row.Cells(7).Value = ilstTasks.Images("statBull_today")
                        ElseIf (Item.EndDate.Date >= Now.Date) And (Item.StartDate.Date <= Now.Date) Then
                            row.Cells(7).Value = ilstTasks.Images("statBull_green")
                        End If
                    Else
                        row.Cells(7).Value = ilstTasks.Images("None")
                    End If
                End If
                Me.GridToday.Rows.Add(row)

                ' Matching on ItemKey reselects the previously current item after the rebuild. The
                ' freshly loaded Item is then passed to App.SetCurSched.
                If App.CurSched.ItemKey = Item.ItemKey Then
                    bSelected = True
                    row.Selected = True
                    App.SetCurSched(Item)
                End If

            End If
        Next

        'display default schedule item if nothing is visible
        If GridToday.Rows.Count > 0 Then
            ' Row 0 and firstSchedItem always correspond, because both are set on the first add.
            ' So the fallback selection and App.CurSched agree.
            If Not bSelected Then
                GridToday.Rows(0).Selected = True
                App.SetCurSched(firstSchedItem)
            End If
        Else
            ' An empty grid resets App.CurSched to defaults, so nothing from the previous
            ' selection remains current.
            App.CurSched.SetDefaults()
        End If
    End Sub

    ''' <summary>
    ''' Sets the panel to one of three states. If performance is not tracked, the panel is disabled
    ''' with its own message. If it is tracked but the item is not the next occurrence, the panel is
    ''' disabled with a waiting message. For the next occurrence, input is enabled and prefilled.
    ''' </summary>
    Public Sub UpdatePerformancePanel()
        ' The check image is assigned every time; only its Visible flag changes between states.
        Me.picPerformanceEntered.Image = Me.ilstTasks.Images("todayTaskCompleted")
        'setup performance question and performance contribution value
        If App.CurSched.IsPerformance Then
            ' Only occurrence items are looked up in the database. Any other OccType falls to the
            ' disabled waiting state.
            If App.CurSched.OccType = SMod.OccType.Occurrence Then
                Dim Occ As New TaskOccurrence
                Occ.SetDefaults()
                ' SetDefaults runs before the ID is set, so LoadFromDB starts from a known
                ' baseline.
                Occ.OccID = App.CurSched.ItemID

                Occ.LoadFromDB()
                ' Only the occurrence flagged IsNextOcc accepts input. Earlier or later
                ' occurrences stay locked until it is reached.
                If Occ.IsNextOcc Then
                    ' The recurrence is loaded here only to supply PerformanceQuestion for the
                    ' label.
                    Dim Rec As New TaskRecurrence
                    Rec.SetDefaults()
                    Rec.RecID = App.CurSched.RecID
                    Rec.LoadFromDB()

                    ' An already-entered value greys the question and shows the check image. An
                    ' unentered one shows black text and no image.
                    If Not Occ.PerformanceEntered Then
                        Me.pnlPerformance.BackColor = Color.Transparent
                        Me.lblPerformanceQuestion.ForeColor = Color.Black
                        Me.picPerformanceEntered.Visible = False
                    Else
                        Me.pnlPerformance.BackColor = Color.Transparent

                        Me.lblPerformanceQuestion.ForeColor = Color.DimGray
                        Me.picPerformanceEntered.Visible = True
                    End If

                    Me.lblPerformanceQuestion.Text = Trim(Rec.PerformanceQuestion) & " (هـدف : " & Occ.PerformanceGoal.ToString & ")"


                    ' Before entry, the spinner shows the goal; after entry, it shows the recorded
                    ' actual. Convert.ToInt32 on a Decimal rounds to the nearest integer with ties
                    ' to even, so 2.5 becomes 2 and 3.5 becomes 4.
                    If Not Occ.PerformanceEntered Then
                        Me.SpnPerformanceActual.Value = Convert.ToInt32(CDec(Occ.PerformanceGoal))
                    Else
                        Me.SpnPerformanceActual.Value = Convert.ToInt32(CDec(Occ.PerformanceActual))
                    End If
                    Me.SpnPerformanceActual.Enabled = True
                    Me.BtnAddContribution.Enabled = True

                Else


                    ' A tracked occurrence that is not next is shown with a zeroed, disabled
                    ' spinner and button.
                    Me.pnlPerformance.BackColor = Color.Transparent

                    Me.lblPerformanceQuestion.ForeColor = Color.DimGray

                    Me.lblPerformanceQuestion.Text = "بـایـد در ابـتـدا اطـلاعـات قـبـلی وارد شـود تـا نـوبـت بـه ایـن هـدف بـرسـد ."

                    Me.SpnPerformanceActual.Enabled = False
                    Me.BtnAddContribution.Enabled = False
                    Me.SpnPerformanceActual.Value = 0

                    Me.picPerformanceEntered.Visible = False
                End If

            Else
                ' The same locked state applies when the current item is not an occurrence.
                Me.pnlPerformance.BackColor = Color.Transparent

                Me.lblPerformanceQuestion.ForeColor = Color.DimGray

                Me.lblPerformanceQuestion.Text = "بـایـد در ابـتـدا اطـلاعـات قـبـلی وارد شـود تـا نـوبـت بـه ایـن هـدف بـرسـد ."

                Me.SpnPerformanceActual.Enabled = False
                Me.BtnAddContribution.Enabled = False
                Me.SpnPerformanceActual.Value = 0

                Me.picPerformanceEntered.Visible = False
            End If

        Else
            Me.pnlPerformance.BackColor = Color.Transparent
            Me.SpnPerformanceActual.Enabled = False
            Me.BtnAddContribution.Enabled = False
            ' DarkGray here, rather than the DimGray used for the locked states, sets untracked
            ' items apart.
            Me.lblPerformanceQuestion.ForeColor = Color.DarkGray
            Me.lblPerformanceQuestion.Text = "پـیـگـیـری عـمـلـکـرد بـرای ایـن مـورد فـعـال نـشـده اسـت "
            Me.SpnPerformanceActual.Value = 0
            Me.picPerformanceEntered.Visible = False
        End If
    End Sub

#End Region


End Class
