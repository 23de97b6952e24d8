''' <summary>
''' These tests drive frmTCC as a shown form, setting its text boxes by control name and clicking
''' through the Clicks module, then check the TotalCost class directly for the rules behind the
''' form's input check. The form is shown first so that focus and selection are real. MessageCaption
''' closes any message box the form raises, so a bad value is detected by the box's caption rather
''' than by an exception.
''' </summary>
Public Class TotalCostTests

    ' ***JOBS, THROUGH THE FORM AS THE PROGRAM SHOWS IT***

    <Fact>
    Public Sub TotalCostButtonShowsFixedPlusQuantityTimesUnitCost()
        Using frm As New frmTCC
            frm.Show()
            frm.Controls("txtFC").Text = "100"
            frm.Controls("txtQ").Text = "20"
            frm.Controls("txtVC").Text = "2.5"
            Click(frm, "btnTC")
            ' 100 + 20 × 2.5 = 150, which the label shows with one decimal place.
            Assert.Equal("150.0", frm.Controls("lblTC").Text)
        End Using
    End Sub

    <Fact>
    Public Sub BadValueShowsMessageThenSelectsAndFocusesItsField()
        Using frm As New frmTCC
            frm.Show()
            frm.Controls("txtFC").Text = "100"
            frm.Controls("txtQ").Text = "0"
            frm.Controls("txtVC").Text = "2.5"
            Assert.Equal("Total Cost", MessageCaption(frm, "btnTC"))
            Dim txtQ = CType(frm.Controls("txtQ"), TextBox)
            Assert.True(txtQ.Focused)
            ' A selection as long as the text means the whole entry is selected, ready to be typed
            ' over.
            Assert.Equal(txtQ.Text.Length, txtQ.SelectionLength)
            ' Text that does not convert shows its message too, instead of throwing.
            For Each strBad In {"", "99999999999"}
                txtQ.Text = strBad
                Assert.Equal("Total Cost", MessageCaption(frm, "btnTC"))
            Next
        End Using
    End Sub

    ' ***RULES THAT THE INPUT CHECK RESTS ON***

    <Theory>
    <InlineData(-1, 20, 2.5, "FixedCost")>
    <InlineData(100, 0, 2.5, "Quantity")>
    <InlineData(100, 20, 0, "VariableCost")>
    Public Sub BadValueThrowsNamingItsField(ByVal intFC As Integer, ByVal intQ As Integer, _
                                            ByVal dblVC As Double, ByVal strField As String)
        Dim ex = Assert.Throws(Of MyException)(Function() New TotalCost(intFC, intQ, CDec(dblVC)))
        ' ProblemField is turned to text with CStr before it is compared to the expected field
        ' name.
        Assert.Equal(strField, CStr(ex.ProblemField))
    End Sub

    <Fact>
    Public Sub ZeroFixedCostIsAccepted()
        ' 0 + 20 × 2.5 = 50, so fixed cost rejects -1 but accepts zero, while zero fails for
        ' quantity and variable cost.
        Assert.Equal(50D, New TotalCost(0, 20, 2.5D).Total)
    End Sub
End Class
