''' <summary>
''' The About box that Help > About shows modally: the program's name and version. OK closes it.
''' </summary>
Public Class frmAbout

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblProductName.Text = My.Application.Info.ProductName
        Me.lblVersion.Text = "Version " & My.Application.Info.Version.ToString(2)
    End Sub

End Class
