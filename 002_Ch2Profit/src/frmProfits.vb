Option Explicit On

''' <summary>
''' Shows the cumulative profit that every Profit object adds to.
''' </summary>
Public Class frmProfits

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmProfits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shared, so the class name alone reaches the running total.
        lblTotalProfit.Text = CStr(Profit.TotalProfit)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
