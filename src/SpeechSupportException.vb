''' <summary>
''' Carries an application error message, optionally wrapping an inner exception and holding a
''' send-mail flag. The plain constructors pass the message straight to Exception. The sender-taking
''' constructors first route the message through EnclosureSenderInfo. The flag stays False unless a
''' constructor that takes sendMailFlg sets it or the SendMailFlg setter changes it later.
''' </summary>
Public Class SpeechSupportException
    Inherits Exception

    Private _sendMailFlg As Boolean

#Region "Constructor check"

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub

    ''' <summary>
    ''' arg0 is placed in front of args before formatting, so format "{0}-{1}" with arg0 "a" and
    ''' args {"b"} gives the message "a-b".
    ''' </summary>
    Public Sub New(format As String, arg0 As Object, args As Object())
        MyBase.New(String.Format(format, {arg0}.Concat(args).ToArray()))
    End Sub

    Public Sub New(message As String, inner As Exception)
        MyBase.New(message, inner)
    End Sub

#End Region

#Region "add parameter (sender and send mail flg)"

    Public Sub New(message As String, sender As Object)
        MyBase.New(EnclosureSenderInfo(sender, message))
    End Sub

    Public Sub New(format As String, arg0 As Object, args As Object(), sender As Object)
        MyBase.New(EnclosureSenderInfo(sender, String.Format(format, {arg0}.Concat(args).ToArray())))
    End Sub

    Public Sub New(ByVal message As String, ByVal inner As Exception, sender As Object)
        MyBase.New(EnclosureSenderInfo(sender, message), inner)
    End Sub

    Public Sub New(ByVal message As String, sender As Object, sendMailFlg As Boolean)
        MyBase.New(EnclosureSenderInfo(sender, message))
        _sendMailFlg = sendMailFlg
    End Sub

    Public Sub New(format As String, arg0 As Object, args As Object(), sender As Object, sendMailFlg As Boolean)
        MyBase.New(EnclosureSenderInfo(sender, String.Format(format, {arg0}.Concat(args).ToArray())))
        _sendMailFlg = sendMailFlg
    End Sub

    Public Sub New(message As String, inner As Exception, sender As Object, sendMailFlg As Boolean)
        MyBase.New(EnclosureSenderInfo(sender, message), inner)
        _sendMailFlg = sendMailFlg
    End Sub


    ''' <summary>
    ''' The sender is not used, and the message is returned unchanged, so the sender constructors
    ''' produce the same text as the plain ones.
    ''' </summary>
    Private Shared Function EnclosureSenderInfo(sender As Object, message As String) As String
        Return message
    End Function

    Public Property SendMailFlg() As Boolean
        Get
            Return _sendMailFlg
        End Get
        Set(value As Boolean)
            _sendMailFlg = value
        End Set
    End Property

#End Region

End Class
