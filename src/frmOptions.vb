''' <summary>
''' Lets the user pick an opacity; OK stores it in varOpacity and sets varOpacitySet to 1, which
''' later openings read to preload the spinner.
''' </summary>
Public Class frmOptions

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Until OK has been pressed once, the spinner keeps the value InitializeComponent gave it.
        If varOpacitySet = 1 Then
            nudOpacity.Value = varOpacity
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        varOpacity = nudOpacity.Value
        varOpacitySet = 1
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
