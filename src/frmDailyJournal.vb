' Designer-generated half of a ribbon form that declares its controls: a questions grid with a
' toolbar for adding, editing, deleting and loading questions from the database, a splitter, and a
' rich-text answers panel. The constructor builds the controls, and Dispose releases the
' designer's component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDailyJournal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it does.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if releasing the components throws.
        Try
            ' Components are released only on an explicit dispose, not during finalization.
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
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents ExpandableSplitter3 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents dgQuestions As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Bar3 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnItemAddQuestions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemEditQuestions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemDelQuestions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblQuestions As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtAnswers As Dalvivia.RtfPanel
    Friend WithEvents lblAnswers As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnItemAddQuestionsFromDB As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' These two public fields are not set here and stay Nothing until assigned.
    ''' </summary>
    Public radGridToPrint As DevComponents.DotNetBar.Controls.DataGridViewX
    Public curQuestion As Question
End Class
