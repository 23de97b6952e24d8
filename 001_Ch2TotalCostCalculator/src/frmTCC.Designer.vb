Partial Class frmTCC
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTC As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnTC As System.Windows.Forms.Button
    Friend WithEvents txtFC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVC As System.Windows.Forms.TextBox
    Friend WithEvents txtQ As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFC = New System.Windows.Forms.TextBox
        Me.txtQ = New System.Windows.Forms.TextBox
        Me.txtVC = New System.Windows.Forms.TextBox
        Me.btnTC = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblTC = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fixed cost:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Quantity:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Variable cost/unit:"
        '
        'txtFC
        '
        Me.txtFC.Location = New System.Drawing.Point(104, 24)
        Me.txtFC.Name = "txtFC"
        Me.txtFC.Size = New System.Drawing.Size(80, 20)
        Me.txtFC.TabIndex = 3
        Me.txtFC.Text = ""
        '
        'txtQ
        '
        Me.txtQ.Location = New System.Drawing.Point(104, 64)
        Me.txtQ.Name = "txtQ"
        Me.txtQ.Size = New System.Drawing.Size(80, 20)
        Me.txtQ.TabIndex = 4
        Me.txtQ.Text = ""
        '
        'txtVC
        '
        Me.txtVC.Location = New System.Drawing.Point(104, 104)
        Me.txtVC.Name = "txtVC"
        Me.txtVC.Size = New System.Drawing.Size(80, 20)
        Me.txtVC.TabIndex = 5
        Me.txtVC.Text = ""
        '
        'btnTC
        '
        Me.btnTC.Location = New System.Drawing.Point(8, 176)
        Me.btnTC.Name = "btnTC"
        Me.btnTC.TabIndex = 6
        Me.btnTC.Text = "&Total Cost"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Total cost:"
        '
        'lblTC
        '
        Me.lblTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTC.Location = New System.Drawing.Point(104, 144)
        Me.lblTC.Name = "lblTC"
        Me.lblTC.Size = New System.Drawing.Size(80, 16)
        Me.lblTC.TabIndex = 8
        '
        'frmTCC
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(200, 206)
        Me.Controls.Add(Me.lblTC)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnTC)
        Me.Controls.Add(Me.txtVC)
        Me.Controls.Add(Me.txtQ)
        Me.Controls.Add(Me.txtFC)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmTCC"
        Me.Text = "Total Cost Calculator"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
