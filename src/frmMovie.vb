' Declares the designer-managed controls of a movie-editing ribbon form (film strip and movie
' pictures, scroll bars, playback buttons, context menu, timer, tooltip) and the private editing
' state the rest of the class uses. Dispose releases the designer's component container before
' base disposal.
Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMovie
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class bind to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents bmpFilmStrip As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents scrollMovie As DevComponents.DotNetBar.ScrollBar.HScrollBarAdv
    Friend WithEvents btnRepeat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnRewind As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnPause As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnPlay As DevComponents.DotNetBar.ButtonX
    Friend WithEvents scrollFilmStrip As DevComponents.DotNetBar.ScrollBar.HScrollBarAdv
    Friend WithEvents PnlMovie As DevComponents.DotNetBar.PanelEx
    Friend WithEvents bmpMovie As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents MenuMovie As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents timer As System.Windows.Forms.Timer
    Friend WithEvents ItemContainer21 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer23 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer24 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip

    ''' <summary>
    ''' The designer never sets these fields, so they start as Nothing, False or Date.MinValue until
    ''' other code assigns them.
    ''' </summary>
    Private frmCurrent, lastfrmCurrent As MovieFrame
    Private frmClipboard As MovieFrame
    Private frmDragging As MovieFrame
    Private _movie As Movie
    Private txtSelected, lastTxtSelected, txtClipboard As MovieText
    Private timeClicked As Date
    Private ModifyToolbar As Boolean

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are touched only when disposing is True, not during finalization, and
            ' only if the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs base disposal even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class 'frmMovie
