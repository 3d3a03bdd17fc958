' Holds application settings and mail settings in one Configuration object, which is stored as an
' XML file. Load reads the file and Save writes it. The nested classes expose public fields, so
' the serializer writes each field as an XML element.
Namespace AppConfig

    Public Class Configuration
        Public MeltaVexMailConf As New MeltaVexMail.MailConfig
        Public MeltaVexAppConfigData As New AppConfigData
    End Class

    Public Class AppConfigData
        Public URLWebServLocateIP As String
        Public TimeToCheckChange As Long
        Public SendMailAlwaysOnStart As Boolean
    End Class

    ''' <summary>
    ''' Loads and saves a Configuration as XML.
    ''' </summary>
    Public Class ConfMngmnt

        ''' <summary>
        ''' One serializer, built once for Configuration and its nested field types, is shared by
        ''' Load and Save.
        ''' </summary>
        Private Shared ReadOnly Serializer As New Xml.Serialization.XmlSerializer(GetType(Configuration))

        ''' <summary>
        ''' Where the file does not exist yet, a new Configuration is returned.
        ''' </summary>
        Public Shared Function Load(ByVal file As String) As Configuration
            ' The returned object's section objects already exist through their field
            ' initializers.
            If Not IO.File.Exists(file) Then Return New Configuration
            Using stream As New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.Read)
                ' Load does not catch errors, so a file that exists but fails to deserialize
                ' throws to the caller.
                Return CType(Serializer.Deserialize(stream), Configuration)
            End Using
        End Function

        ''' <summary>
        ''' Returns False when the file can't be written.
        ''' </summary>
        Public Shared Function Save(ByVal file As String, ByVal conf As Configuration) As Boolean
            Try
                ' FileMode.Create replaces the contents of any existing file.
                Using stream As New IO.FileStream(file, IO.FileMode.Create, IO.FileAccess.Write)
                    Serializer.Serialize(stream, conf)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace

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
        Public From As New Sender
        ''' <summary>
        ''' The brackets let the keyword To serve as a field name.
        ''' </summary>
        Public [To] As New Receipt
        Public Email As New Mail
    End Class

End Namespace
