''' <summary>
''' Ribbon control shared by the app's screens that turns each button click into a move to another
''' screen. Every handler looks up the form hosting the bar at click time, casts it to the ribbon
''' form type and hands it to App.Navigate with a target AppForm value. The bar keeps no state, so
''' the same control works on whichever screen embeds it. Wishes, affirmation, limiting beliefs and
''' planner go to FormStep1 through FormStep4 in that order.
''' </summary>
Public Class RibonBar
    ' Each button moves the form holding the bar to its screen. Navigate closes and disposes
    ' that form, so nothing may follow the call.
    Private Sub btnItemHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemHome.Click
        ' CType throws an InvalidCastException if the bar sits on a form of another type.
        App.Navigate(CType(Me.FindForm(), DevComponents.DotNetBar.Office2007RibbonForm), AppForm.FormHome)
    End Sub
    Private Sub btnItemWishes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemWishes.Click
        App.Navigate(CType(Me.FindForm(), DevComponents.DotNetBar.Office2007RibbonForm), AppForm.FormStep1)
    End Sub
    Private Sub btnItemAffirmation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemAffirmation.Click
        App.Navigate(CType(Me.FindForm(), DevComponents.DotNetBar.Office2007RibbonForm), AppForm.FormStep2)
    End Sub
    Private Sub btnItemLimitingBelifes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemLimitingBelifes.Click
        App.Navigate(CType(Me.FindForm(), DevComponents.DotNetBar.Office2007RibbonForm), AppForm.FormStep3)
    End Sub
    Private Sub btnItemPlanner_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemPlanner.Click
        App.Navigate(CType(Me.FindForm(), DevComponents.DotNetBar.Office2007RibbonForm), AppForm.FormStep4)
    End Sub
    Private Sub btnItemVisionBoard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemVisionBoard.Click
        App.Navigate(CType(Me.FindForm(), DevComponents.DotNetBar.Office2007RibbonForm), AppForm.FormVisionBoard)
    End Sub
    Private Sub btnItemMovie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemMovie.Click
        App.Navigate(CType(Me.FindForm(), DevComponents.DotNetBar.Office2007RibbonForm), AppForm.FormMovie)
    End Sub
    Private Sub btnItemDailyJournal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemDailyJournal.Click
        App.Navigate(CType(Me.FindForm(), DevComponents.DotNetBar.Office2007RibbonForm), AppForm.FormDailyJournal)
    End Sub
End Class
