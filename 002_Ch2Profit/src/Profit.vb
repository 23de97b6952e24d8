Option Explicit On
Option Strict On

''' <summary>
''' Adds unit price, revenue and profit. The running total is shared by every instance.
''' </summary>
Public Class Profit
    Inherits TotalCost
    ' Modified class inherits from Total Cost Class to create a profit class.

    Private mdecPrice As Decimal
    'Holds the unit sale price of the product line.
    Private mdecTR As Decimal
    'Holds the short-term total revenue at a particular level of production.
    Private mdecProfit As Decimal
    'Holds the short-term profit at a particular level of production.

    Private Shared mdecTotalProfit As Decimal
    'Holds the total profit of the product line.

    '***PROPERTY PROCEDURES***
    Public Property Price() As Decimal
        Get
            Return mdecPrice
        End Get
        Set(ByVal Value As Decimal)
            ' The value is checked against the stored VariableCost, so that must be set first.
            ' Equal values fail: cost 5 with price 5 is rejected.
            If Value <= VariableCost Then
                Throw New MyException _
                ("Price must exceed variable cost.", "Price")
            End If
            mdecPrice = Value
        End Set
    End Property

    ReadOnly Property Profit() As Object
        Get
            Return (mdecProfit)
        End Get
    End Property

    ReadOnly Property TotalRevenue() As Object
        Get
            Return (mdecTR)
        End Get
    End Property

    Public Shared Property TotalProfit() As Decimal
        ' Because this property procedure is a Shared member,
        ' the class name alone is sufficient to identify it.
        Get
            Return (mdecTotalProfit)
        End Get
        Set(ByVal Value As Decimal)
            mdecTotalProfit = Value
        End Set
    End Property

    '***CONSTRUCTOR***
    Public Sub New _
        (ByVal intFC As Integer, _
         ByVal intQ As Integer, _
         ByVal decVC As Decimal, _
         ByVal decP As Decimal)

        ' The implicit base call runs TotalCost's parameterless constructor, so the TotalCost
        ' property stays 0. Total cost comes from MyTotalCost instead.
        FixedCost = intFC
        Quantity = intQ
        VariableCost = decVC
        ' Price goes last because its check reads VariableCost. A throw here leaves the shared
        ' total unchanged.
        Price = decP

        ' At this point we have valid data which we can us
        ' to calculate proft.

        ' Update mdecProfit by calling function MyProfit
        ' which returns type Object. Therefore we must cast the return value.
        mdecProfit = CType(MyProfit(intFC, intQ, decVC, decP), Decimal)

        ' Update mdecTR by calling function MyRevenue
        ' which returns type Object. Therefore we must cast the return value.
        mdecTR = CType(MyRevenue(intQ, decP), Decimal)

        ' Update mdecTotalProfit by simply adding new profit to it's current total.
        mdecTotalProfit = (mdecTotalProfit + mdecProfit)

    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    '***METHODS***
    Private Function MyProfit _
        (ByVal intFC As Integer, _
         ByVal intQ As Integer, _
         ByVal decVC As Decimal, _
         ByVal decP As Decimal) As Object

        ' Revenue minus fixed and variable cost. With FC 1000, Q 200, VC 5 and P 12, that is 2400
        ' - 2000 = 400.
        Return (((decP * intQ) - _
        (intFC + (decVC * intQ))))

    End Function

    Private Function MyRevenue _
        (ByVal intQ As Integer, _
         ByVal decP As Decimal) As Object

        Return (decP * intQ)
    End Function


End Class
