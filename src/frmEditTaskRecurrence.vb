' Designer-generated partial class of a DotNetBar Office 2007-style form that declares its
' controls and handles their disposal. The controls group into weekly, monthly and yearly
' recurrence inputs (spinners, day, week and month combo boxes, a days text box with a button) and
' a set of question, goal, rate and style inputs with their labels. Dispose releases the form's
' component container before the base form disposes itself. A public Boolean flag is the only
' field that is not a control or the container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEditTaskRecurrence
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures MyBase.Dispose always runs, even if releasing the component
        ' container throws, so the form's own handles are still freed.
        Try
            ' Components are released only on an explicit Dispose (disposing is True), not during
            ' finalization, and the container is Nothing when the form owns no container-held
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so Handles clauses elsewhere in this class can
    ''' bind to its events, and reassigning a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents SpnWeeklyEvery As DevComponents.Editors.IntegerInput
    Friend WithEvents SpnMonthlyNOM As DevComponents.Editors.IntegerInput
    Friend WithEvents lblMonthlyEvery As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblMonthlyMonths As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblMonthlyOfEvery As DevComponents.DotNetBar.LabelX
    Friend WithEvents CboMonthlyDOW As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CboMonthlyWOM As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents RdoMonthlyThe As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents BtnMonthlyDays As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtMonthlyDays As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SpnMonthlyEvery As DevComponents.Editors.IntegerInput
    Friend WithEvents LblYearlyOf As DevComponents.DotNetBar.LabelX
    Friend WithEvents CboYearlyMOYThe As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CboYearlyDOW As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CboYearlyWOM As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents SpnYearlyDOM As DevComponents.Editors.IntegerInput
    Friend WithEvents CboYearlyMOY As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents SpnPerformanceMin As DevComponents.Editors.IntegerInput
    Friend WithEvents SpnPerformanceMax As DevComponents.Editors.IntegerInput
    Friend WithEvents SpnPerformanceIRate As DevComponents.Editors.IntegerInput
    Friend WithEvents SpnPerformanceCGoal As DevComponents.Editors.IntegerInput
    Friend WithEvents SpnPerformanceDGoal As DevComponents.Editors.IntegerInput
    Friend WithEvents LblPTMin As DevComponents.DotNetBar.LabelX
    Friend WithEvents CboCStyle As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CboIFrom As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CboIStyle As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CboNumStyle As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TxtPTQuestion As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LblPTMax As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblPTNumStyle As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblPTDGoal As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblPTCGoal As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblPTCStyle As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblPTIStyle As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblPTIRate As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblPTIFrom As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblPTQuestion As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' As a public Boolean field with no initializer it starts as False, and any code holding a
    ''' reference to the form can change it.
    ''' </summary>
    Public pubIsUpdatingEndDateNumOccs As Boolean

End Class
