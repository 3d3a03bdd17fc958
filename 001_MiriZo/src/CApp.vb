Public Class Configuration
    Public MeltaVexMailConf As New MeltaVexMail.MailConfig
End Class

Namespace MeltaVexMail

    Public Class Sender
        Public TypeSever As String
        Public NameSever As String
        Public Port As Integer
        Public DisplayName As String
        Public MailBox As String
        Public Secure As Boolean
        Public User As String
        Public Password As String
    End Class

    Public Class Receipt
        Public MailBox As String
    End Class

    Public Class Mail
        Public Subject As String
        Public Body As String
    End Class

    Public Class MailConfig
        ''' <summary>
        ''' Each part is created with its owner, so From, To and Email are never Nothing on a
        ''' new MailConfig.
        ''' </summary>
        Public From As New Sender
        ''' <summary>
        ''' Brackets are needed because To is a Visual Basic keyword.
        ''' </summary>
        Public [To] As New Receipt
        Public Email As New Mail
    End Class

End Namespace
