''' <summary>
''' Declares no members, so instances carry no state or behavior.
''' </summary>
Public Class SQLiteDatabase

End Class
