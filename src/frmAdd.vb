''' <summary>
''' Collects a description and an address, appends them to links.xml as a row whose linkID is one
''' above the current highest, and sets varLbUpdate to 1 before closing; Cancel closes without
''' writing.
''' </summary>
Public Class frmAdd

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtDescription.Text = "" Or txtLink.Text = "" Then
            MsgBox("You must enter a description and an address!", MsgBoxStyle.Information, "Add")
            Exit Sub
        End If

        Dim ds As New dsXML
        If IO.File.Exists("links.xml") Then ds.ReadXml("links.xml", XmlReadMode.InferSchema)
        ' Max over an empty table gives DBNull, whose text is empty, and Val of that is 0, so the
        ' first row gets linkID 1; with existing IDs 0 and 5 the new row gets 6.
        ds.links.Rows.Add(Val(ds.links.Compute("Max(linkID)", "").ToString) + 1, txtDescription.Text, txtLink.Text)
        ds.WriteXml("links.xml")
        varLbUpdate = 1
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
