''' <summary>
''' Holds four text values as settable properties, with no logic or validation.
''' </summary>
Public Class cDatiCSV

	Public Property Committente As String
	Public Property IdTelematico As String
	Public Property Primario As String
	Public Property Secondario As String

End Class
