''' <summary>
''' Computes a total cost as fixed cost plus quantity times variable cost, and validates each input.
''' Each property setter rejects an out-of-range value by throwing MyException, which carries the
''' name of the property that failed so a caller can find the bad field. The three-argument
''' constructor assigns through those setters in the order fixed cost, quantity, variable cost, and
''' then stores the total once. Total returns that stored value, so it does not change when a
''' property is changed later.
''' </summary>
Public Class MyException
    Inherits ApplicationException
    Private mstrProblemField As String

    Public ReadOnly Property ProblemField()
        Get
            Return mstrProblemField
        End Get
    End Property

    Public Sub New(ByVal strMessage As String, _
                    ByVal strProblemField As String)
        MyBase.New(strMessage)
        mstrProblemField = strProblemField
    End Sub
End Class

Public Class TotalCost
    Private mintFC As Integer
    Private mintQ As Integer
    Private mdecVC As Decimal
    Private mdecTC As Decimal

    ' constructors ' 
    Public Sub New(ByVal intFC As Integer, _
                    ByVal intQ As Integer, _
                    ByVal decVC As Decimal)
        FixedCost = intFC
        Quantity = intQ
        VariableCost = decVC
        ' The total is stored only here, so the parameterless constructor leaves Total at zero.
        mdecTC = MyTotal()
    End Sub

    Public Sub New()
    End Sub


    ' properties ' 
    Public Property FixedCost() As Integer
        Get
            Return mintFC
        End Get
        Set(ByVal Value As Integer)
            ' Zero is accepted here, while Quantity and VariableCost need values above zero.
            If Value >= 0 Then
                mintFC = Value
            Else
                Throw New MyException("FC cannot be negative.", _
                                       "FixedCost")
            End If
        End Set
    End Property

    Public Property Quantity() As Integer
        Get
            Return mintQ
        End Get
        Set(ByVal Value As Integer)
            If Value > 0 Then
                mintQ = Value
            Else
                Throw New MyException("Quantity must be a positive.", _
                                       "Quantity")
            End If
        End Set
    End Property

    Public Property VariableCost() As Decimal
        Get
            Return mdecVC
        End Get
        Set(ByVal Value As Decimal)
            If Value > 0 Then
                mdecVC = Value
            Else
                Throw New MyException("VC must be a positive number.", _
                                      "VariableCost")
            End If
        End Set
    End Property

    ReadOnly Property Total() As Decimal
        Get
            Return mdecTC
        End Get
    End Property


    ' methods ' 
    Public Overridable Function MyTotal() As Decimal
        ' The multiplication runs first and in Decimal. For example, fixed 100, quantity 5 and
        ' variable 2.50 give 100 + 12.50 = 112.50.
        Return mintFC + mintQ * mdecVC
    End Function
End Class
