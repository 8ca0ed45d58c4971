''' <summary>
''' Base for game objects with per-day settings, supplying the data manager's current day as Day.
''' </summary>
Public MustInherit Class clsScriptedGameObject
	Inherits clsGameObject

	Protected Friend ReadOnly Property Day As Integer
		Get
			Return clsMain.dataManager.CurrentDay
		End Get
	End Property

	Public Overrides ReadOnly Property className As String
		Get
			Return "clsScriptedGameObject"
		End Get
	End Property

End Class
