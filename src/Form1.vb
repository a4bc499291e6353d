''' <summary>
''' Keeps a list of links in the DsXML dataset, filled from links.xml on load, and lets the user
''' open or delete the selected entry or open the add, options and help windows. Deleting a link
''' removes its row and rewrites links.xml at once. A timer polls the shared values in pubVars: it
''' applies varOpacity while varOpacitySet is 1, and reloads links.xml once each time varLbUpdate is
''' set to 1. The selected index of cbLinks is used directly as the row position in DsXML.links.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub gui_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DsXML.Clear()
        ' If the file is missing, the dataset stays empty; the columns, including link and linkID,
        ' are inferred from the XML.
        If IO.File.Exists("links.xml") Then DsXML.ReadXml("links.xml", XmlReadMode.InferSchema)

    End Sub

    Private Sub miAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAdd.Click
        Dim frmAdd As New frmAdd
        frmAdd.ShowDialog()
    End Sub

    Private Sub miOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miOptions.Click
        Dim frmOptions As New frmOptions
        frmOptions.ShowDialog()
    End Sub

    Private Sub miExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExit.Click
        Me.Close()
    End Sub

    Private Sub miDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDelete.Click

        If cbLinks.SelectedIndex < 0 Then
            MsgBox("You must first select a site!", MsgBoxStyle.Information, "Delete")
            Exit Sub
        End If

        Dim link As String
        Dim linkid As Integer
        ' This only picks the right row if cbLinks lists the rows in table order.
        Dim row As System.Data.DataRow = DsXML.links.Rows(cbLinks.SelectedIndex)
        '''''''''''''''''''''''''''''''''''''''''''''
        link = row("link")
        linkid = row("linkID")
        '''''''''''''''''''''''''''''''''''''''''''''
        If linkid <> 0 Then
            DsXML.links.Rows.RemoveAt(cbLinks.SelectedIndex)
            DsXML.WriteXml("links.xml")
        Else
            MsgBox("You must first select a site!", MsgBoxStyle.Information, "Delete")
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' varOpacity is a percentage: 80 gives an Opacity of 0.8, re-applied on every tick while
        ' the flag stays 1.
        If varOpacitySet = 1 Then
            Me.Opacity = varOpacity / 100
        End If

        If varLbUpdate = 1 Then
            ' Clearing first keeps the reload from adding rows twice, and resetting the flag makes
            ' it run once per request.
            DsXML.Clear()
            DsXML.ReadXml("links.xml", XmlReadMode.InferSchema)
            varLbUpdate = 0
        End If
    End Sub

    Private Sub btnGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGo.Click
        If cbLinks.SelectedIndex < 0 Then
            MsgBox("You must first select a site!", MsgBoxStyle.Information, "Link Open")
            Exit Sub
        End If

        Dim link As String
        Dim linkid As Integer
        Dim row As System.Data.DataRow = DsXML.links.Rows(cbLinks.SelectedIndex)
        '''''''''''''''''''''''''''''''''''''''''''''
        link = row("link")
        linkid = row("linkID")
        '''''''''''''''''''''''''''''''''''''''''''''
        If linkid <> 0 Then
            System.Diagnostics.Process.Start("IExplore.exe", link)
        Else
            MsgBox("You must first select a site!", MsgBoxStyle.Information, "Link Open")
        End If
    End Sub

    Private Sub miHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miHelp.Click
        Dim strProgPath As String = "notepad.exe"
        Dim strArgs As String = "help.txt"

        System.Diagnostics.Process.Start(strProgPath, strArgs)
    End Sub
End Class
