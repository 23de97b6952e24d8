Option Explicit On

''' <summary>
''' Reads the four inputs, builds a Profit object and shows its figures.
''' </summary>
Public Class frmTCC
    Inherits System.Windows.Forms.Form

    '###################################################################################
    '*** CODE FOR FORM-LEVEL VARIABLES 
    ' Group the variable declarations together and place them above any code.
    '

    Private MyTC As Profit
    ' Form-level variables to hold the results of two different kinds of calculations.
    '###################################################################################

    ' The [Main] method is the first method to execute
    ' when the .exe file is run.

    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmTCC)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub btnTotals_Click _
        (ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles btnTotals.Click

        ' CInt rounds fixed cost and quantity to whole numbers, so "2.5" becomes 2. If a setter
        ' throws, MyTC keeps its previous object.
        Try ' calculate short-term profit, revenue and cost,
            '     catching bad input

            MyTC = New Profit _
                (CInt(txtFC.Text), _
                 CInt(txtQ.Text), _
                 CDec(txtVC.Text), _
                 CDec(txtPrice.Text))

            ' Should have valid input at this point.

            ' Display the TC.
            lblTC.Text = CStr(MyTC.MyTotalCost(CInt(txtFC.Text), CInt(txtQ.Text), CDec(txtVC.Text)))
            ' Display the TR.
            lblTR.Text = CStr(MyTC.TotalRevenue)
        Catch ex As MyException
            ' Display a message in a message box.
            MessageBox.Show(ex.Message, "Total Cost")

            ' Focus on (and highlight) the field containing the logic error
            ' so the user can fix the problem.
            Select Case ex.ProblemField
                ' These names must match the second argument that the TotalCost and Profit setters
                ' pass to MyException. An unmatched name moves no focus.
                Case "FixedCost"
                    With txtFC
                        .SelectAll()
                        .Focus()
                    End With
                Case "Quantity"
                    With txtQ
                        .SelectAll()
                        .Focus()
                    End With
                Case "VariableCost"
                    With txtVC
                        .SelectAll()
                        .Focus()
                    End With
                Case "Price"
                    With txtPrice
                        .SelectAll()
                        .Focus()
                    End With
            End Select
        Catch ex As Exception When TypeOf ex Is InvalidCastException _
                            OrElse TypeOf ex Is OverflowException
            ' Blank, non-numeric or out-of-range text names no field, so only its message shows.
            MessageBox.Show(ex.Message, "Total Cost")
        Finally
        End Try
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub frmTCC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnProfits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfits.Click
        ' Shows no profit until a Totals click has succeeded, because MyTC stays Nothing until then.
        If MyTC IsNot Nothing Then lblProfit.Text = CStr(MyTC.Profit)
        ' The total is shared and grows with each successful Totals click. The same input entered
        ' twice counts twice, so a profit of 400 gives 800.
        lblCumProfit.Text = CStr(Profit.TotalProfit)
    End Sub

    Private Sub lblTR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTR.Click

    End Sub

    Private Sub btnSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSummary.Click
        Dim ProfitSummary As New frmProfits
        ' ShowDialog keeps this form unusable until the summary window closes.
        ProfitSummary.ShowDialog()
        ProfitSummary.Dispose()
    End Sub
End Class
