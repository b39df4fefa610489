''' <summary>
''' Holds one film collection folder (a type label, an enabled flag, a path and an identifier) and
''' converts it to and from a pipe-separated line. The string constructor reads the fields in the
''' same order ToString writes them.
''' </summary>
Public Class CollectionFilms

	Private Path As String
	Private Enabled As Boolean
	Private Type As String
	Private UUID As String

	Public Sub New(ByVal collection As String)
		' Input needs at least four parts in ToString's order, or the indexing below throws.
		Dim Array() As String = collection.Split(New Char() {"|"c})
		Type = Array(0)
		' CBool parses the "True"/"False" text that ToString produces.
		Enabled = CBool(Array(1))
		Path = Array(2)
		UUID = Array(3)
	End Sub

	Public Sub New(ByVal type As String, ByVal enabled As Boolean, ByVal path As String)
		Me.Type = type
		Me.Enabled = enabled
		Me.Path = path
		UUID = Functions.GenerateUUID()
	End Sub

	Public Sub SetUUID(ByVal UUID As String)
		Me.UUID = UUID
	End Sub

	Public Function IsAvailable() As Boolean
		' This is checked on each call and never changes Enabled.
		Return IO.Directory.Exists(Path)
	End Function

	Public Function GetPath() As String
		Return Path
	End Function

	Public Function GetUUID() As String
		Return UUID
	End Function

	Public Function IsEnabled() As Boolean
		Return Enabled
	End Function

	Public Function GetTypeHDD() As String
		Return Type
	End Function

	Public Sub SetEnabled(ByVal enabled As Boolean)
		Me.Enabled = enabled
	End Sub

	Public Overrides Function ToString() As String
		Return Type & "|" & Enabled & "|" & Path & "|" & UUID
	End Function

End Class
