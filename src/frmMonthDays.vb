''' <summary>
''' Dialog for picking days of the month, exchanged with the caller through the public m_monthDays
''' string. The caller sets that string before showing the form, and Load checks one toggle for each
''' day code or last-day literal found in it. OK rebuilds the string from the toggles in ascending
''' day order and closes with OK only when at least one toggle is on. Cancel closes without
''' rebuilding. The caller reads m_monthDays after an OK result.
''' </summary>
Public Class frmMonthDays
    ''' <summary>
    ''' Selection text in the form "NN, " per day (for example "05, 20, "), optionally followed by
    ''' the last-day literal. It is read on Load and rewritten on each OK click.
    ''' </summary>
    Public m_monthDays As String


#Region " On Load "

    Private Sub frmMonthDays_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblError.Visible = False

        ' Each toggle is set by a plain substring search, so "03, 17, " checks btn03 and btn17.
        ' Every toggle is assigned either way, so none keeps a stale state. If m_monthDays is
        ' Nothing or empty, InStr returns 0 and all toggles start unchecked.
        If (InStr(1, m_monthDays, "01") > 0) Then btn01.Checked = True Else btn01.Checked = False
        If (InStr(1, m_monthDays, "02") > 0) Then btn02.Checked = True Else btn02.Checked = False
        If (InStr(1, m_monthDays, "03") > 0) Then btn03.Checked = True Else btn03.Checked = False
        If (InStr(1, m_monthDays, "04") > 0) Then btn04.Checked = True Else btn04.Checked = False
        If (InStr(1, m_monthDays, "05") > 0) Then btn05.Checked = True Else btn05.Checked = False
        If (InStr(1, m_monthDays, "06") > 0) Then btn06.Checked = True Else btn06.Checked = False
        If (InStr(1, m_monthDays, "07") > 0) Then btn07.Checked = True Else btn07.Checked = False
        If (InStr(1, m_monthDays, "08") > 0) Then btn08.Checked = True Else btn08.Checked = False
        If (InStr(1, m_monthDays, "09") > 0) Then btn09.Checked = True Else btn09.Checked = False
        If (InStr(1, m_monthDays, "10") > 0) Then btn10.Checked = True Else btn10.Checked = False
        If (InStr(1, m_monthDays, "11") > 0) Then btn11.Checked = True Else btn11.Checked = False
        If (InStr(1, m_monthDays, "12") > 0) Then btn12.Checked = True Else btn12.Checked = False
        If (InStr(1, m_monthDays, "13") > 0) Then btn13.Checked = True Else btn13.Checked = False
        If (InStr(1, m_monthDays, "14") > 0) Then btn14.Checked = True Else btn14.Checked = False
        If (InStr(1, m_monthDays, "15") > 0) Then btn15.Checked = True Else btn15.Checked = False
        If (InStr(1, m_monthDays, "16") > 0) Then btn16.Checked = True Else btn16.Checked = False
        If (InStr(1, m_monthDays, "17") > 0) Then btn17.Checked = True Else btn17.Checked = False
        If (InStr(1, m_monthDays, "18") > 0) Then btn18.Checked = True Else btn18.Checked = False
        If (InStr(1, m_monthDays, "19") > 0) Then btn19.Checked = True Else btn19.Checked = False
        If (InStr(1, m_monthDays, "20") > 0) Then btn20.Checked = True Else btn20.Checked = False
        If (InStr(1, m_monthDays, "21") > 0) Then btn21.Checked = True Else btn21.Checked = False
        If (InStr(1, m_monthDays, "22") > 0) Then btn22.Checked = True Else btn22.Checked = False
        If (InStr(1, m_monthDays, "23") > 0) Then btn23.Checked = True Else btn23.Checked = False
        If (InStr(1, m_monthDays, "24") > 0) Then btn24.Checked = True Else btn24.Checked = False
        If (InStr(1, m_monthDays, "25") > 0) Then btn25.Checked = True Else btn25.Checked = False
        If (InStr(1, m_monthDays, "26") > 0) Then btn26.Checked = True Else btn26.Checked = False
        If (InStr(1, m_monthDays, "27") > 0) Then btn27.Checked = True Else btn27.Checked = False
        If (InStr(1, m_monthDays, "28") > 0) Then btn28.Checked = True Else btn28.Checked = False
        If (InStr(1, m_monthDays, "29") > 0) Then btn29.Checked = True Else btn29.Checked = False
        If (InStr(1, m_monthDays, "30") > 0) Then btn30.Checked = True Else btn30.Checked = False
        If (InStr(1, m_monthDays, "31") > 0) Then btn31.Checked = True Else btn31.Checked = False
        ' This literal must match the one appended in btnOk_Click character for character, or the
        ' last-day toggle will not be restored on reopen.
        If (InStr(1, m_monthDays, "آخـرین روز") > 0) Then BtnLastDay.Checked = True Else BtnLastDay.Checked = False
    End Sub

#End Region

#Region " روی فرم  "

    Private Sub frmMonthDays_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Starts keyboard focus on the first day toggle once the form is visible; Shown runs after
        ' Load, so the restored states are already in place.
        btn01.Focus()
    End Sub

#End Region

#Region " تائید مقادیر انتخابی "

    ''' <summary>
    ''' Hides any earlier error first, so a corrected retry does not keep showing the old message.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False
        Dim mds As String = ""
        ' Each day adds its two-digit code plus ", ", so the result keeps the trailing separator
        ' that Load's substring search relies on.
        If btn01.Checked Then mds &= "01, "
        If btn02.Checked Then mds &= "02, "
        If btn03.Checked Then mds &= "03, "
        If btn04.Checked Then mds &= "04, "
        If btn05.Checked Then mds &= "05, "
        If btn06.Checked Then mds &= "06, "
        If btn07.Checked Then mds &= "07, "
        If btn08.Checked Then mds &= "08, "
        If btn09.Checked Then mds &= "09, "
        If btn10.Checked Then mds &= "10, "
        If btn11.Checked Then mds &= "11, "
        If btn12.Checked Then mds &= "12, "
        If btn13.Checked Then mds &= "13, "
        If btn14.Checked Then mds &= "14, "
        If btn15.Checked Then mds &= "15, "
        If btn16.Checked Then mds &= "16, "
        If btn17.Checked Then mds &= "17, "
        If btn18.Checked Then mds &= "18, "
        If btn19.Checked Then mds &= "19, "
        If btn20.Checked Then mds &= "20, "
        If btn21.Checked Then mds &= "21, "
        If btn22.Checked Then mds &= "22, "
        If btn23.Checked Then mds &= "23, "
        If btn24.Checked Then mds &= "24, "
        If btn25.Checked Then mds &= "25, "
        If btn26.Checked Then mds &= "26, "
        If btn27.Checked Then mds &= "27, "
        If btn28.Checked Then mds &= "28, "
        If btn29.Checked Then mds &= "29, "
        If btn30.Checked Then mds &= "30, "
        If btn31.Checked Then mds &= "31, "
        ' Added last and with no separator; selecting days 3 and 17 plus this toggle gives "03,
        ' 17, " followed by the literal.
        If BtnLastDay.Checked Then mds &= "آخـرین روز"

        ' The field is overwritten before validation, so a failed attempt leaves it empty even if
        ' the user then cancels.
        m_monthDays = mds

        ' Every selection adds non-space text, so an empty trimmed string means no toggle is
        ' checked. The form stays open with the error label visible.
        If Trim(m_monthDays) = "" Then
            lblError.Text = "خـطا :  بـایـد حـداقل یـک روز را انـتـخـاب نـمـائـیـد ! "
            lblError.Visible = True
            Exit Sub
        Else
            ' Setting DialogResult closes a form shown with ShowDialog and returns OK to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

#End Region

#Region " لـغـو انـتـخابات "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Only the result is set here; m_monthDays keeps its incoming value unless an earlier OK
        ' click already rewrote it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

End Class
