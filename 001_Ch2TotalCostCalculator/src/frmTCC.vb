Public Class frmTCC

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private MyTC As TotalCost

    Private Sub btnTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTC.Click
        ' MyException names its field; a value that cannot be converted only shows its message.
        Try
            ' CInt rounds, so "0.4" becomes 0 and fails as a non-positive quantity.
            MyTC = New TotalCost(CInt(txtFC.Text), _
                                 CInt(txtQ.Text), _
                                 CDec(txtVC.Text))

            ' Reached only on success; otherwise the previous total stays shown.
            lblTC.Text = CStr(MyTC.Total)

        Catch err As MyException
            MessageBox.Show(err.Message, _
                            "Total Cost")
            ' These labels must match the field names passed by the TotalCost setters.
            Select Case err.ProblemField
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
            End Select

        Catch err As Exception When TypeOf err Is InvalidCastException _
                             OrElse TypeOf err Is OverflowException
            ' Blank, non-numeric or out-of-range text.
            MessageBox.Show(err.Message, _
                            "Total Cost")
        Finally
        End Try

    End Sub
End Class
