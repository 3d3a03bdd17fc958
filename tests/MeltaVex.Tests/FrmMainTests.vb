''' <summary>
''' Drives frmMain as the program builds it, under a display (Xvfb), on the Conf.xml it reads.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' Reads frmMain's non-public shared field FileConf through reflection, and GetValue(Nothing)
    ''' works because the field is static, so the tests use the same Conf.xml path as the form.
    ''' </summary>
    Private ReadOnly FileConf As String = CStr(GetType(MeltaVexConfig.frmMain).GetField("FileConf", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing))
    ''' <summary>
    ''' Each test instance gets its own form, and Dispose deletes FileConf, so no test sees a file
    ''' that another test left behind.
    ''' </summary>
    Private ReadOnly Form As New MeltaVexConfig.frmMain

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        File.Delete(FileConf)
    End Sub

    Private Function Field(ByVal name As String) As Control
        ' The string indexer searches only the form's own Controls collection, and it gives
        ' Nothing for a name it doesn't find there.
        Return Form.Controls(name)
    End Function

    <Fact>
    Public Sub LoadShowsTheSavedValues()
        Dim conf As New Configuration
        conf.MeltaVexMailConf.From.User = "user"
        conf.MeltaVexMailConf.From.Port = 465
        conf.MeltaVexMailConf.To.MailBox = "to@example.org"
        conf.MeltaVexAppConfigData.TimeToCheckChange = 300
        conf.MeltaVexAppConfigData.SendMailAlwaysOnStart = True
        ' The file is written before Show, because the asserts expect the fields to be filled as
        ' soon as the form is shown.
        Assert.True(ConfMngmnt.Save(FileConf, conf))

        Form.Show()

        Assert.Equal("user", Field("txtAccountSender").Text)
        Assert.Equal("465", Field("txtPort").Text)
        Assert.Equal("to@example.org", Field("txtMailReceipt").Text)
        Assert.Equal("300", Field("txtInterval").Text)
        Assert.True(CType(Field("chkSendOnStart"), CheckBox).Checked)
    End Sub

    <Fact>
    Public Sub SaveAndExitWritesConfXmlAndCloses()
        ' Removes any leftover file, so what is loaded afterwards can only come from the button
        ' click.
        File.Delete(FileConf)
        Form.Show()
        Field("txtMailSender").Text = "from@example.org"
        Field("txtPort").Text = "25"
        Field("txtInterval").Text = "120"
        Field("txtWebSrv").Text = "http://localhost/ip"
        CType(Field("chkAut"), CheckBox).Checked = True

        ' PerformClick raises Click as a user click would; the asserts then expect Conf.xml to
        ' hold the typed values and the form to be disposed.
        CType(Field("btnSave"), Button).PerformClick()

        Dim saved As Configuration = ConfMngmnt.Load(FileConf)
        Assert.Equal("from@example.org", saved.MeltaVexMailConf.From.MailBox)
        Assert.Equal(25, saved.MeltaVexMailConf.From.Port)
        Assert.Equal(120L, saved.MeltaVexAppConfigData.TimeToCheckChange)
        Assert.Equal("http://localhost/ip", saved.MeltaVexAppConfigData.URLWebServLocateIP)
        Assert.True(saved.MeltaVexMailConf.From.Secure)
        Assert.True(Form.IsDisposed)
    End Sub

    <Theory>
    <InlineData("txtPort")>
    <InlineData("txtInterval")>
    Public Sub PortAndIntervalTakeDigitsOnly(ByVal name As String)
        ' OnKeyPress is protected, so it is found through reflection and invoked directly, which
        ' raises KeyPress without a keyboard.
        Dim onKeyPress As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim letter As New KeyPressEventArgs("a"c)
        Dim digit As New KeyPressEventArgs("7"c)

        onKeyPress.Invoke(Field(name), {letter})
        onKeyPress.Invoke(Field(name), {digit})

        ' Handled set to True means the handler rejected the letter, while the digit stays
        ' unhandled and would be typed.
        Assert.True(letter.Handled)
        Assert.False(digit.Handled)
    End Sub
End Class
