''' <summary>
''' Reads and writes the free sentences and reads the scene phrases.
''' </summary>
Public Class SentenceDao
    Inherits BaseDao

End Class
