Imports System.Xml


''' <summary>
''' Modal picker that shows the affirmation file as categories over sentences and hands back the
''' sentence the user confirms.
''' </summary>
Public Class frmAffirmationDb

    ''' <summary>
    ''' Loaded in the Load handler and then only read by the two Get methods.
    ''' </summary>
    Private docAffirmations As XmlDocument
    Private m_selectedAffirmation As String = Nothing

    Private Sub frmAffirmationDb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        treeAffirmations.Font = New Font("tahoma", 7.75F, FontStyle.Regular)
        treeAffirmations.ForeColor = Color.DimGray
        lblError.Visible = False
        btnOk.TabIndex = 0
        btnCancel.TabIndex = 0
        btnOk.Focus()

        docAffirmations = New XmlDocument()
        ' With no resolver, external DTDs and entities named in the file are not fetched.
        docAffirmations.XmlResolver = Nothing

        Try
            ' A malformed file and a missing or unreadable one both show the same error and leave
            ' the tree empty, so OK can only report that nothing is selected.
            docAffirmations.Load(App.AffirmationDbFile)
        Catch ex As XmlException
            MessageBox.Show("فـایـل (AffirmationDb.xml) یـافـت نـمـی شـود بـررسـی نـمـائـیـد !", "خـطـا", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
            Exit Sub
        Catch ex As System.IO.IOException
            MessageBox.Show("فـایـل (AffirmationDb.xml) یـافـت نـمـی شـود بـررسـی نـمـائـیـد !", "خـطـا", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
            Exit Sub
        End Try

        ' Categories that share a name each get a node holding the sentences of all of them,
        ' because the lookup matches by name.
        For Each catName As String In GetCategoriesForAffirmations()
            Dim categoryNode As New TreeNode(catName)
            For Each affirmation As AffirmationInDb In GetAffirmationsForCateg(catName)
                Dim affirmationNode As New TreeNode(affirmation.Text)
                ' The Tag carries the AffirmationInDb so OK reads the text from it.
                affirmationNode.Tag = affirmation
                categoryNode.Nodes.Add(affirmationNode)
            Next
            treeAffirmations.Nodes.Add(categoryNode)
        Next
    End Sub

    Public Function GetCategoriesForAffirmations() As List(Of String)
        Dim categoryList As New List(Of String)

        Dim categoriesNodes As XmlNodeList = docAffirmations.SelectNodes("Affirmations/category")
        For Each categoryNode As XmlNode In categoriesNodes
            ' Each category element must have a name attribute. Without one, Attributes("name") is
            ' Nothing and this line throws.
            categoryList.Add(categoryNode.Attributes("name").Value)
        Next
        Return categoryList
    End Function

    Public Function GetAffirmationsForCateg(ByVal category As String) As List(Of AffirmationInDb)
        Dim affirmationList As New List(Of AffirmationInDb)

        Dim categoriesNodes As XmlNodeList = docAffirmations.SelectNodes("Affirmations/category")
        For Each categoryNode As XmlNode In categoriesNodes
            If categoryNode.Attributes("name").Value = category Then
                For Each affirmationNode As XmlNode In categoryNode.ChildNodes
                    ' Ids count from 1 in order, so the third child gets 3, and the count
                    ' continues across same-named categories. Every child node, comments included,
                    ' becomes an entry.
                    affirmationList.Add(New AffirmationInDb(affirmationList.Count + 1, affirmationNode.InnerText, False, category))
                Next
            End If
        Next

        Return affirmationList
    End Function

    ''' <summary>
    ''' The chosen sentence once the dialog returns OK; Nothing before that.
    ''' </summary>
    Public ReadOnly Property SelectedAffirmation() As String
        Get
            Return m_selectedAffirmation
        End Get
    End Property


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False
        ' Only a node under a category is a sentence.
        If treeAffirmations.SelectedNode IsNot Nothing AndAlso treeAffirmations.SelectedNode.Parent IsNot Nothing Then
            Dim affirmation As AffirmationInDb = CType(treeAffirmations.SelectedNode.Tag, AffirmationInDb)
            ' Selected is only set on the tagged object, and nothing in this form reads it
            ' afterwards.
            affirmation.Selected = True
            m_selectedAffirmation = affirmation.Text
            ' Setting DialogResult closes the modal dialog, and ShowDialog returns OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            lblError.Text = "بـایـد یـک جـمـلـه انـتـخـاب نـمـایـیـد "
            lblError.Visible = True
        End If
    End Sub


    Private Sub treeAffirmations_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treeAffirmations.NodeMouseDoubleClick
        ' Double-clicking a category node reaches the else branch and shows the error, since its
        ' Parent is Nothing.
        btnOk_Click(Me, Nothing)
    End Sub
End Class
