Option Explicit On
Option Strict On

Partial Public Class frmTCC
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFC As System.Windows.Forms.TextBox
    Friend WithEvents txtQ As System.Windows.Forms.TextBox
    Friend WithEvents txtVC As System.Windows.Forms.TextBox
    Friend WithEvents btnTotals As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTC As System.Windows.Forms.Label
    Friend WithEvents btnProfits As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTR As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblProfit As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblCumProfit As System.Windows.Forms.Label
    Friend WithEvents btnSummary As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFC = New System.Windows.Forms.TextBox
        Me.txtQ = New System.Windows.Forms.TextBox
        Me.txtVC = New System.Windows.Forms.TextBox
        Me.btnTotals = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblTC = New System.Windows.Forms.Label
        Me.btnProfits = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblTR = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblProfit = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblCumProfit = New System.Windows.Forms.Label
        Me.btnSummary = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fixed cost:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Quantity:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(200, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Variable cost:"
        '
        'txtFC
        '
        Me.txtFC.Location = New System.Drawing.Point(112, 24)
        Me.txtFC.Name = "txtFC"
        Me.txtFC.Size = New System.Drawing.Size(72, 20)
        Me.txtFC.TabIndex = 3
        Me.txtFC.Text = ""
        '
        'txtQ
        '
        Me.txtQ.Location = New System.Drawing.Point(112, 56)
        Me.txtQ.Name = "txtQ"
        Me.txtQ.Size = New System.Drawing.Size(72, 20)
        Me.txtQ.TabIndex = 4
        Me.txtQ.Text = ""
        '
        'txtVC
        '
        Me.txtVC.Location = New System.Drawing.Point(296, 24)
        Me.txtVC.Name = "txtVC"
        Me.txtVC.Size = New System.Drawing.Size(64, 20)
        Me.txtVC.TabIndex = 5
        Me.txtVC.Text = ""
        '
        'btnTotals
        '
        Me.btnTotals.Location = New System.Drawing.Point(200, 88)
        Me.btnTotals.Name = "btnTotals"
        Me.btnTotals.Size = New System.Drawing.Size(72, 24)
        Me.btnTotals.TabIndex = 6
        Me.btnTotals.Text = "&Totals"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Total cost:"
        '
        'lblTC
        '
        Me.lblTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTC.Location = New System.Drawing.Point(112, 120)
        Me.lblTC.Name = "lblTC"
        Me.lblTC.Size = New System.Drawing.Size(72, 16)
        Me.lblTC.TabIndex = 8
        '
        'btnProfits
        '
        Me.btnProfits.Location = New System.Drawing.Point(288, 88)
        Me.btnProfits.Name = "btnProfits"
        Me.btnProfits.Size = New System.Drawing.Size(72, 23)
        Me.btnProfits.TabIndex = 9
        Me.btnProfits.Text = "&Profits"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Total revenue:"
        '
        'lblTR
        '
        Me.lblTR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTR.Location = New System.Drawing.Point(112, 88)
        Me.lblTR.Name = "lblTR"
        Me.lblTR.Size = New System.Drawing.Size(72, 16)
        Me.lblTR.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(200, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Price:"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(296, 56)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(64, 20)
        Me.txtPrice.TabIndex = 13
        Me.txtPrice.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Profit:"
        '
        'lblProfit
        '
        Me.lblProfit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProfit.Location = New System.Drawing.Point(112, 152)
        Me.lblProfit.Name = "lblProfit"
        Me.lblProfit.Size = New System.Drawing.Size(72, 16)
        Me.lblProfit.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Cumulative profit:"
        '
        'lblCumProfit
        '
        Me.lblCumProfit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCumProfit.Location = New System.Drawing.Point(112, 184)
        Me.lblCumProfit.Name = "lblCumProfit"
        Me.lblCumProfit.Size = New System.Drawing.Size(72, 16)
        Me.lblCumProfit.TabIndex = 17
        '
        'btnSummary
        '
        Me.btnSummary.Location = New System.Drawing.Point(200, 120)
        Me.btnSummary.Name = "btnSummary"
        Me.btnSummary.Size = New System.Drawing.Size(72, 23)
        Me.btnSummary.TabIndex = 18
        Me.btnSummary.Text = "&Summary"
        '
        'frmTCC
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 214)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSummary, Me.lblCumProfit, Me.Label8, Me.lblProfit, Me.Label6, Me.txtPrice, Me.Label7, Me.lblTR, Me.Label5, Me.btnProfits, Me.lblTC, Me.Label4, Me.btnTotals, Me.txtVC, Me.txtQ, Me.txtFC, Me.Label3, Me.Label2, Me.Label1})
        Me.Name = "frmTCC"
        Me.Text = "Total Cost Calculator"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
