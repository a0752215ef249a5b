''' <summary>
''' Holds one prediction entry that pairs an ID with a kana reading and its kanji text. All three
''' values are set once by the constructor and exposed only through read-only properties.
''' </summary>
Public Class PredictionInfo

    Public ReadOnly Property ID() As Integer
        Get
            Return _id
        End Get
    End Property
    Private _id As Integer

    Public ReadOnly Property Kana() As String
        Get
            Return _kana
        End Get
    End Property
    Private _kana As String


    Public ReadOnly Property Kanji() As String
        Get
            Return _kanji
        End Get
    End Property
    Private _kanji As String


    Public ReadOnly Property KanjiForLabel() As String
        Get
            ' Every Environment.NewLine is removed, so a two-line kanji "A" + NewLine + "B" is
            ' shown on a label as "AB".
            Return Kanji.Replace(System.Environment.NewLine, String.Empty)
        End Get
    End Property


    Public Sub New(id As Integer, kana As String, kanji As String)
        Me._id = id
        Me._kana = kana
        Me._kanji = kanji
    End Sub


End Class
