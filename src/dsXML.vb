''' <summary>
''' The typed data set behind links.xml: one table, links, of linkID, description and link.
''' </summary>
Public Class dsXML
    Inherits System.Data.DataSet

    Public ReadOnly links As New System.Data.DataTable("links")

    Public Sub New()
        Me.DataSetName = "dsXML"
        Me.Namespace = "http://tempuri.org/dsXML.xsd"
        links.Columns.Add("linkID", GetType(Integer))
        links.Columns.Add("description", GetType(String))
        links.Columns.Add("link", GetType(String))
        Me.Tables.Add(links)
    End Sub
End Class
