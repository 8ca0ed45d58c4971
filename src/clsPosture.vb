''' <summary>
''' A game object that only reports its class name.
''' </summary>
Public Class clsPosture
	Inherits clsGameObject

	Public Overrides ReadOnly Property className As String
		Get
			Return "clsPosture"
		End Get
	End Property
End Class
