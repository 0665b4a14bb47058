''' <summary>
''' Shows a random quote in a cycle driven by two timers that hand control to each other: on load
''' the display timer is stopped and the delay timer fires after 2 seconds. Each delay tick loads a
''' quote and starts the 60-second display timer. Each display tick restarts the delay, so a new
''' quote appears roughly every 62 seconds. The button opens the settings dialog with the
''' application settings.
''' </summary>
Public Class QuoteBox
    Private Sub QuoteBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tmrQDisplay.Enabled = False
        tmrQDelay.Interval = 2000
        tmrQDelay.Enabled = True
    End Sub
    Private Sub tmrQDelay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrQDelay.Tick
        LoadNewQuote()
        tmrQDisplay.Interval = 60000
        tmrQDelay.Enabled = False
        tmrQDisplay.Enabled = True
    End Sub

    Private Sub tmrQDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrQDisplay.Tick
        tmrQDisplay.Enabled = False
        tmrQDelay.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads a new quote.
    ''' </summary>
    Public Sub LoadNewQuote()
        Dim rand As New Random
        Dim objQuote As New Quote

        objQuote.SetDefaults()
        objQuote.QuoteID = objQuote.GetRandomQuote()

        ' A QuoteID of 0 means no quote was picked, so the box is hidden rather than left showing
        ' the previous quote.
        If objQuote.QuoteID <> 0 Then
            objQuote.LoadFromDB()
            ' Title Be kind, author Anon gives the title in double quotes, a blank line, then "-
            ' Anon -", with surrounding spaces trimmed from both.
            txtQuote.Text = """" & Trim(objQuote.QuoteTitle) & """" & vbCrLf & vbCrLf & "- " & Trim(objQuote.QuoteAuthor) & " -"
            txtQuote.Visible = True
        Else
            txtQuote.Visible = False
        End If
    End Sub

    Private Sub btnAffirmations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAffirmations.Click
        Dim objfrm As New frmSettings
        objfrm.curtab = 1
        objfrm.gpSettings = App.Settings

        If objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SMod.SetMainFocus(objfrm)
        End If

        SMod.SetMainFocus(objfrm)
    End Sub
End Class
