''' <summary>
''' Describes a supply type by class, liquid flag and density, enforcing that fuel (CLASS_III) is
''' liquid and converting amounts to weight.
''' </summary>
Public Class clsSupplyType
	Inherits clsGameObject
	Private e_supplyClass As Enumerations.clsEnumerations.eSupplyClass
	Private b_isLiquid As Boolean
	Private d_kilogramPerLiter As Double

	Public Sub New()
		MyBase.New()
		b_isLiquid = False
	End Sub

	''' <summary>
	''' The fuel check runs after class and liquid flag are set so IsFuel sees the new class; the
	''' rule is enforced only here and in the IsLiquid setter, not when SupplyClass changes.
	''' </summary>
	Public Sub New(ByVal sc As Enumerations.clsEnumerations.eSupplyClass, ByVal isLiquid As Boolean, ByVal kgPerLiter As Double)
		e_supplyClass = sc
		b_isLiquid = isLiquid
		If isLiquid = False And Me.IsFuel = True Then
			Throw New ArgumentOutOfRangeException("isFuel", "Fuel types must be liquid.")
		End If
		d_kilogramPerLiter = kgPerLiter
	End Sub

	Public Overrides ReadOnly Property className As String
		Get
			Return "clsSupplyType"
		End Get
	End Property

	Public Property SupplyClass() As Enumerations.clsEnumerations.eSupplyClass
		Get
			Return e_supplyClass
		End Get
		Set(value As Enumerations.clsEnumerations.eSupplyClass)
			e_supplyClass = value
		End Set
	End Property

	Public ReadOnly Property IsFuel() As Boolean
		Get
			Return e_supplyClass = Enumerations.clsEnumerations.eSupplyClass.CLASS_III
		End Get
	End Property

	Public Property IsLiquid As Boolean
		Get
			Return b_isLiquid
		End Get
		Set(ByVal value As Boolean)
			If value = False And Me.IsFuel = True Then
				Throw New ArgumentOutOfRangeException("isLiquid", "Fuel types must be liquid.")
			End If
			b_isLiquid = value
		End Set
	End Property

	Public Property KilogramsPerLiter As Double
		Get
			Return d_kilogramPerLiter
		End Get
		Set(value As Double)

			d_kilogramPerLiter = value
		End Set
	End Property

	''' <summary>
	''' Non-liquid amounts are returned as already being weights; liquids are multiplied by density,
	''' e.g. 100 liters at 0.8 kg per liter gives 80.
	''' </summary>
	Public Function weight(ByVal amount As Double) As Double
		If Me.IsLiquid = False Then Return amount
		Return amount * d_kilogramPerLiter
	End Function

End Class
