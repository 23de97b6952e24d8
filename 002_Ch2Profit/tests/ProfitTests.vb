''' <summary>
''' One class, so no two tests share the running total at once.
''' </summary>
Public Class ProfitTests

    ''' <summary>
    ''' xUnit creates a new instance of the class for every test, so this reset runs before each
    ''' one.
    ''' </summary>
    Public Sub New()
        ' Shared by every Profit, so each test starts from zero.
        Profit.TotalProfit = 0
    End Sub

    ''' <summary>
    ''' The form is shown before its four entry boxes are filled, so focus checks work. The caller
    ''' owns the returned form and disposes of it through Using.
    ''' </summary>
    Private Shared Function ShownWith(ByVal strFC As String, ByVal strQ As String, _
                                      ByVal strVC As String, ByVal strPrice As String) As frmTCC
        Dim frm As New frmTCC
        frm.Show()
        frm.Controls("txtFC").Text = strFC
        frm.Controls("txtQ").Text = strQ
        frm.Controls("txtVC").Text = strVC
        frm.Controls("txtPrice").Text = strPrice
        Return frm
    End Function

    ' ***JOBS, THROUGH THE FORMS AS THE PROGRAM SHOWS THEM***

    <Fact>
    Public Sub TotalsShowsTotalCostAndTotalRevenue()
        Using frm = ShownWith("1000", "200", "5", "12")
            Click(frm, "btnTotals")
            ' Total cost is 1000 + 200 × 5 = 2000, and total revenue is 200 × 12 = 2400.
            Assert.Equal("2000", frm.Controls("lblTC").Text)
            Assert.Equal("2400", frm.Controls("lblTR").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ProfitsShowsLastProfitAndRunningTotal()
        Using frm = ShownWith("1000", "200", "5", "12")
            ' Before any Totals there is no profit to show yet.
            Click(frm, "btnProfits")
            Assert.Equal("", frm.Controls("lblProfit").Text)
            Assert.Equal("0", frm.Controls("lblCumProfit").Text)
            Click(frm, "btnTotals")
            Click(frm, "btnProfits")
            ' 2400 − 2000 = 400 is the profit, and the first Totals adds it to the shared running
            ' total.
            Assert.Equal("400", frm.Controls("lblProfit").Text)
            Assert.Equal("400", frm.Controls("lblCumProfit").Text)
            Click(frm, "btnTotals")
            Click(frm, "btnProfits")
            Assert.Equal("400", frm.Controls("lblProfit").Text)
            ' A second Totals with the same entries adds another 400, so the running total doubles
            ' while the last profit stays 400.
            Assert.Equal("800", frm.Controls("lblCumProfit").Text)
        End Using
    End Sub

    <Fact>
    Public Sub BadValueShowsMessageThenSelectsAndFocusesItsField()
        Using frm = ShownWith("1000", "200", "5", "5")
            ' A price of 5 equals the unit cost of 5 and is rejected under the caption "Total
            ' Cost".
            Assert.Equal("Total Cost", MessageCaption(frm, "btnTotals"))
            Dim txtPrice = CType(frm.Controls("txtPrice"), TextBox)
            Assert.True(txtPrice.Focused)
            Assert.Equal(txtPrice.Text.Length, txtPrice.SelectionLength)
            ' The total-cost label stays empty, so nothing is shown when the entries are rejected.
            Assert.Equal("", frm.Controls("lblTC").Text)
            ' Text that does not convert shows its message too, instead of throwing.
            For Each strBad In {"", "99999999999"}
                ' The price is still 5 here, so this loop shows only that a message follows, not
                ' which field it blames.
                frm.Controls("txtQ").Text = strBad
                Assert.Equal("Total Cost", MessageCaption(frm, "btnTotals"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SummaryShowsCumulativeProfitModallyAndCloses()
        ' The shared total is set directly, so the summary has a value without any Totals click.
        ' The boxes are left empty because only Summary is clicked.
        Profit.TotalProfit = 123.45D
        Using frm = ShownWith("", "", "", "")
            Dim frmSummary As Form = Nothing
            Dim strShown As String = Nothing
            ' The click does not return while the modal window is open, so the label is read and
            ' Close is clicked inside this handler.
            ClickThrough(frm, "btnSummary", Sub(frmOpen)
                                                frmSummary = frmOpen
                                                strShown = frmOpen.Controls("lblTotalProfit").Text
                                                Click(frmOpen, "btnClose")
                                            End Sub)
            Assert.IsType(Of frmProfits)(frmSummary)
            Assert.Equal("123.45", strShown)
            ' The window is no longer visible, which confirms that btnClose closed it and let the
            ' click return.
            Assert.False(frmSummary.Visible)
        End Using
    End Sub

    ' ***RULES THAT TOTALS RESTS ON***

    <Theory>
    <InlineData(-1, 200, 5, 12, "FixedCost")>
    <InlineData(1000, 0, 5, 12, "Quantity")>
    <InlineData(1000, 200, 0, 12, "VariableCost")>
    <InlineData(1000, 200, 5, 5, "Price")>
    Public Sub BadValueThrowsNamingItsFieldAndLeavesRunningTotal _
        (ByVal intFC As Integer, ByVal intQ As Integer, ByVal dblVC As Double, _
         ByVal dblPrice As Double, ByVal strField As String)
        Dim ex = Assert.Throws(Of MyException) _
            (Function() New Profit(intFC, intQ, CDec(dblVC), CDec(dblPrice)))
        Assert.Equal(strField, CStr(ex.ProblemField))
        ' The running total is still zero after the throw, so a rejected Profit adds nothing to
        ' it.
        Assert.Equal(0D, Profit.TotalProfit)
    End Sub
End Class
