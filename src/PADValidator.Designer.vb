<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PADValidator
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AxDHTMLEdit As AxDHTMLEDLib.AxDHTMLEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents cmdValidate As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PADValidator))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.AxDHTMLEdit = New AxDHTMLEDLib.AxDHTMLEdit
        Me.txtURL = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdValidate = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxDHTMLEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdValidate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtURL)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(640, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'AxDHTMLEdit
        '
        Me.AxDHTMLEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxDHTMLEdit.Enabled = True
        Me.AxDHTMLEdit.Location = New System.Drawing.Point(0, 88)
        Me.AxDHTMLEdit.Name = "AxDHTMLEdit"
        Me.AxDHTMLEdit.OcxState = CType(resources.GetObject("AxDHTMLEdit.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxDHTMLEdit.Size = New System.Drawing.Size(640, 392)
        Me.AxDHTMLEdit.TabIndex = 1
        '
        'txtURL
        '
        Me.txtURL.Font = New System.Drawing.Font("Tahoma", 8!)
        Me.txtURL.Location = New System.Drawing.Point(8, 56)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(528, 24)
        Me.txtURL.TabIndex = 0
        Me.txtURL.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(624, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Enter the URL to your PAD file below to test it against the current PAD Specifica" & _
            "tion:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(624, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "example: http://www.myserver.com/pad/mypad.xml"
        '
        'cmdValidate
        '
        Me.cmdValidate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdValidate.Location = New System.Drawing.Point(544, 56)
        Me.cmdValidate.Name = "cmdValidate"
        Me.cmdValidate.Size = New System.Drawing.Size(88, 24)
        Me.cmdValidate.TabIndex = 3
        Me.cmdValidate.Text = "Validate"
        '
        'PADValidator
        '
        Me.Controls.Add(Me.AxDHTMLEdit)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Name = "PADValidator"
        Me.Size = New System.Drawing.Size(640, 480)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AxDHTMLEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
