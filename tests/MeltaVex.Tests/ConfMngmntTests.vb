''' <summary>
''' Checks that ConfMngmnt.Save and ConfMngmnt.Load keep a Configuration intact, and how they behave
''' when writing or reading fails. xUnit builds a new instance for each test. The constructor
''' creates a folder with a random name under the temp path, and Dispose deletes it with everything
''' in it. Each test therefore works with its own empty folder. One test fills the mail and app
''' settings, saves them, reloads the file and compares every field. The other two check the Boolean
''' result of Save and what Load returns when there is no file.
''' </summary>
Public Class ConfMngmntTests
    Implements IDisposable

    ''' <summary>
    ''' Path.GetRandomFileName only gives a name here; the constructor creates the folder.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The True argument deletes recursively, which also removes the Conf.xml that the tests
        ' write.
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub SavedConfigurationLoadsBackWithTheSameValues()
        Dim conf As New Configuration
        With conf.MeltaVexMailConf
            .From.User = "user"
            .From.DisplayName = "Display"
            .From.MailBox = "from@example.org"
            .From.Password = "secret"
            .From.Port = 587
            .From.NameSever = "smtp.example.org"
            .From.Secure = True
            .To.MailBox = "to@example.org"
            .Email.Subject = "New address"
        End With
        conf.MeltaVexAppConfigData.TimeToCheckChange = 60000
        conf.MeltaVexAppConfigData.URLWebServLocateIP = "http://localhost/ip"
        conf.MeltaVexAppConfigData.SendMailAlwaysOnStart = True
        Dim file As String = Path.Combine(Folder, "Conf.xml")

        ' Save reports failure by returning False rather than by throwing, so its result is
        ' asserted before the file is loaded back.
        Assert.True(ConfMngmnt.Save(file, conf))
        Dim loaded As Configuration = ConfMngmnt.Load(file)

        With loaded.MeltaVexMailConf
            Assert.Equal("user", .From.User)
            Assert.Equal("Display", .From.DisplayName)
            Assert.Equal("from@example.org", .From.MailBox)
            Assert.Equal("secret", .From.Password)
            Assert.Equal(587, .From.Port)
            Assert.Equal("smtp.example.org", .From.NameSever)
            Assert.True(.From.Secure)
            Assert.Equal("to@example.org", .To.MailBox)
            Assert.Equal("New address", .Email.Subject)
        End With
        Assert.Equal(60000L, loaded.MeltaVexAppConfigData.TimeToCheckChange)
        Assert.Equal("http://localhost/ip", loaded.MeltaVexAppConfigData.URLWebServLocateIP)
        Assert.True(loaded.MeltaVexAppConfigData.SendMailAlwaysOnStart)
    End Sub

    <Fact>
    Public Sub SaveToAPathThatCantBeWrittenReturnsFalse()
        ' The "missing" subfolder is never created, so the write cannot succeed; the test expects
        ' False and no exception.
        Assert.False(ConfMngmnt.Save(Path.Combine(Folder, "missing", "Conf.xml"), New Configuration))
    End Sub

    <Fact>
    Public Sub LoadOfAMissingFileGivesANewConfiguration()
        ' Nothing has been written in the fresh folder, so Load finds no file; the asserts require
        ' that every nested section of the Configuration it returns is non-null.
        Dim conf As Configuration = ConfMngmnt.Load(Path.Combine(Folder, "Conf.xml"))

        Assert.NotNull(conf.MeltaVexMailConf.From)
        Assert.NotNull(conf.MeltaVexMailConf.To)
        Assert.NotNull(conf.MeltaVexMailConf.Email)
        Assert.NotNull(conf.MeltaVexAppConfigData)
    End Sub
End Class
