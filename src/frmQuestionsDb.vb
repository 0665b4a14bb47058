Imports System.Xml
Imports System.Configuration


Public Class frmQuestionsDb

    Private docAppSettings As XmlDocument

    Private Sub frmQuestionsDb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        treeQuestions.Font = New Font("tahoma", 7.75F, FontStyle.Regular)
        treeQuestions.ForeColor = Color.DimGray
        lblError.Visible = False
        btnOk.TabIndex = 0
        btnCancel.TabIndex = 0
        btnOk.Focus()

        Dim appSettings As New AppSettingsReader()
        docAppSettings = New XmlDocument()
        ' External DTDs and entities are not fetched while loading.
        docAppSettings.XmlResolver = Nothing

        ' A malformed file raises XmlException and a missing or unreadable one IOException; both
        ' show the same message and leave the tree empty.
        Try
            docAppSettings.Load(App.QuestionDbFile)
        Catch ex As XmlException
            MessageBox.Show("فـایـل (QuestionDb.xml) یـافـت نـمـی شـود بـررسـی نـمـائـیـد !", "خـطـا", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
            Exit Sub
        Catch ex As System.IO.IOException
            MessageBox.Show("فـایـل (QuestionDb.xml) یـافـت نـمـی شـود بـررسـی نـمـائـیـد !", "خـطـا", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
            Exit Sub
        End Try

        For Each catName As String In GetCategoriesForQuestionss()
            Dim categoryNode As New TreeNode(catName)
            For Each question As QuestionsInDb In GetQuestionsForCateg(catName)
                Dim questionNode As New TreeNode(question.Text)
                categoryNode.Nodes.Add(questionNode)
            Next
            treeQuestions.Nodes.Add(categoryNode)
        Next
    End Sub

    Public Function GetCategoriesForQuestionss() As List(Of String)

        Dim categoryList As New List(Of String)

        Dim categoriesNodes As XmlNodeList = docAppSettings.SelectNodes("Questions/category")
        For Each categoryNode As XmlNode In categoriesNodes
            categoryList.Add(categoryNode.Attributes("name").Value)
        Next
        Return categoryList
    End Function

    Public Function GetQuestionsForCateg(ByVal category As String) As List(Of QuestionsInDb)
        Dim questionsList As New List(Of QuestionsInDb)

        Dim categoriesNodes As XmlNodeList = docAppSettings.SelectNodes("Questions/category")
        For Each categoryNode As XmlNode In categoriesNodes
            If categoryNode.Attributes("name").Value = category Then
                ' Every child node becomes a question, not only elements, using its InnerText.
                For Each questionNode As XmlNode In categoryNode.ChildNodes
                    questionsList.Add(New QuestionsInDb(questionNode.InnerText, category))
                Next
            End If
        Next

        Return questionsList
    End Function

    Private m_selectedQuestion As String = Nothing
    Public ReadOnly Property SelectedQuestions() As String
        Get
            ' Read only after the dialog returns OK; the text is kept by OK, since a closed
            ' dialog's tree may no longer report its selected node.
            Return m_selectedQuestion
        End Get
    End Property


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False
        ' Category nodes sit at the top level, so only a node with a parent is a question;
        ' choosing a category keeps the dialog open and shows the error.
        If treeQuestions.SelectedNode IsNot Nothing AndAlso treeQuestions.SelectedNode.Parent IsNot Nothing Then
            m_selectedQuestion = treeQuestions.SelectedNode.Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            lblError.Text = "بـایـد یـک پـرسـش انـتـخـاب نـمـایـیـد "
            lblError.Visible = True
        End If
    End Sub


    Private Sub treeQuestionss_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treeQuestions.NodeMouseDoubleClick
        ' Double-click goes through the same check as OK, so double-clicking a category shows the
        ' error instead of closing.
        btnOk_Click(Me, Nothing)
    End Sub
End Class
