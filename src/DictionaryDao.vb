''' <summary>
''' Reads the dictionary of the prediction and the conversion.
''' </summary>
Public Class DictionaryDao
    Inherits BaseDao

End Class
