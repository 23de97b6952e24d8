Option Explicit On
Option Strict On

''' <summary>
''' Setters reject bad input with MyException and name the field for the form.
''' </summary>
Public Class TotalCost

    '***DECLARE PRIVATE VARIABLE MEMBERS***
    Private mintFC As Integer
    'Holds the fixed cost of a product line
    Private mintQ As Integer
    'Holds the unit sales of the product line.
    Private mdecVC As Decimal
    'Holds the variable cost per unit of the product line.

    Private mdecTC As Decimal
    'Holds the cost to break even.


    '***PROPERTY PROCEDURES***

    Public Property FixedCost() As Integer
        ' Holds the fixed cost of a product line.
        Get
            'Return the value of the private variable member.
            Return (mintFC)
        End Get

        Set(ByVal Value As Integer)
            ' Zero fixed cost is allowed; only negatives are rejected.
            If Value >= 0 Then
                mintFC = Value
            Else
                Throw New MyException("FC cannot be negative.", "FixedCost")
            End If
        End Set
    End Property

    Public Property Quantity() As Integer
        ' Holds the number of units sold of the product line.
        Get
            Return (mintQ)
        End Get
        Set(ByVal Value As Integer)
            ' Zero is rejected as well as negatives.
            If Value > 0 Then
                mintQ = Value
            Else
                Throw New MyException("Quantity must be a positive.", "Quantity")
            End If
        End Set
    End Property

    Public Property VariableCost() As Decimal
        ' Holds the variable cost per unit of a product line.
        Get
            Return (mdecVC)
        End Get
        Set(ByVal Value As Decimal)
            ' ALWAYS test incoming data - Property Sets are
            ' data gatekeepers.
            If Value > 0 Then
                mdecVC = Value
            Else
                ' Zero variable cost is rejected too, unlike fixed cost.
                Throw New MyException _
                ("VC must be a positive number.", "VariableCost")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Set only by the three-argument constructor; otherwise it is 0.
    ''' </summary>
    ReadOnly Property TotalCost() As Decimal
        Get
            Return (mdecTC)
        End Get
    End Property

    '***CONSTRUCTOR***
    Public Sub New _
        (ByVal intFC As Integer, _
         ByVal intQ As Integer, _
         ByVal decVC As Decimal)
        ' At this point we have a valid class object containing
        ' valid data, and we are ready to continue with any
        ' other purposes this class was set out to accomplish.

        FixedCost = intFC
        Quantity = intQ
        VariableCost = decVC

        ' Reached only if all three setters accepted their values.
        mdecTC = MyTotalCost(intFC, intQ, decVC)
    End Sub

    ''' <summary>
    ''' Fields keep their defaults of 0 without passing the setters.
    ''' </summary>
    Public Sub New()
        ' Allow creation of an instance with default values.
        MyBase.New()
    End Sub

    '***METHODS***

    Public Function MyTotalCost _
        (ByVal intFC As Integer, _
         ByVal intQ As Integer, _
         ByVal decVC As Decimal) As Decimal

        ' Uses its arguments, not the stored fields, and does no validation. For example, 1000 +
        ' 200 * 5 = 2000.
        Return ((intFC + (intQ * decVC)))
    End Function

End Class
