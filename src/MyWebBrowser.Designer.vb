Partial Class MyWebBrowser
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AxWebBrowser As AxSHDocVw.AxWebBrowser

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.AxWebBrowser = New AxSHDocVw.AxWebBrowser
        CType(Me.AxWebBrowser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxWebBrowser
        '
        Me.AxWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.AxWebBrowser.Name = "AxWebBrowser"
        Me.AxWebBrowser.Size = New System.Drawing.Size(580, 649)
        Me.AxWebBrowser.TabIndex = 0
        '
        'MyWebBrowser
        '
        Me.Controls.Add(Me.AxWebBrowser)
        Me.Name = "MyWebBrowser"
        Me.Size = New System.Drawing.Size(580, 649)
        CType(Me.AxWebBrowser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
