' Edits an XML configuration file kept beside the executable: mail sender and recipient settings,
' a check interval, a web service URL and a send-on-start flag. On load, the file is read into
' Conf and each value is copied into a control. On save, the controls are copied back and the file
' is written. The service behind ServiceController1 is then restarted, and the form closes if that
' succeeds. Both KeyPress handlers limit the numeric boxes to digits.
Imports System.IO
Public Class frmMain

    ''' <summary>
    ''' Built from the application directory rather than the working directory, so the form always
    ''' reads and writes the file next to the executable.
    ''' </summary>
    Private Shared FileConf As String = Path.Combine(My.Application.Info.DirectoryPath, "Conf.xml")
    ''' <summary>
    ''' Assigned in frmMain_Load; btnSave_Click assumes it is already set.
    ''' </summary>
    Private Conf As MiriZo.AppConfig.Configuration

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Conf.MeltaVexMailConf.From.User = txtAccountSender.Text
        Conf.MeltaVexMailConf.From.DisplayName = txtDisplay.Text

        ' If TryParse fails, the field receives 0, so an empty box or an overflowing value such as
        ' "99999999999999999999" saves an interval of 0.
        Long.TryParse(txtInterval.Text, Conf.MeltaVexAppConfigData.TimeToCheckChange)
        Conf.MeltaVexMailConf.To.MailBox = txtMailReceipt.Text
        Conf.MeltaVexMailConf.From.MailBox = txtMailSender.Text
        Conf.MeltaVexMailConf.From.Password = txtPassword.Text
        ' As with the interval, an empty or overflowing port box stores 0.
        Integer.TryParse(txtPort.Text, Conf.MeltaVexMailConf.From.Port)
        Conf.MeltaVexMailConf.From.NameSever = txtServerSender.Text
        Conf.MeltaVexMailConf.Email.Subject = txtSubject.Text
        Conf.MeltaVexAppConfigData.URLWebServLocateIP = txtWebSrv.Text
        Conf.MeltaVexMailConf.From.Secure = chkAut.Checked
        Conf.MeltaVexAppConfigData.SendMailAlwaysOnStart = chkSendOnStart.Checked

        ' Returning here leaves the service untouched when the file could not be written.
        If Not (MiriZo.AppConfig.ConfMngmnt.Save(FileConf, Conf)) Then
            MsgBox("Problems saving configuration")
            Exit Sub
        End If

        Try
            ' If the service is already stopped, Stop throws, and this inner Catch lets execution
            ' carry on to Start; a 30-second wait timeout also lands here.
            Try
                ToolStripStatusLabel1.Text = "Sttopping the service"
                ServiceController1.Stop()
                ServiceController1.WaitForStatus(System.ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(30))
            Catch ex As Exception
                ToolStripStatusLabel1.Text = "Service not started!!! starting...."
            End Try
            ToolStripStatusLabel1.Text = "Starting the service"
            ServiceController1.Start()
            ToolStripStatusLabel1.Text = "Done!!!"
            Beep()
            Me.Close()
        Catch ex As Exception
            ToolStripStatusLabel1.Text = "Oopss!! problems!!!"
            MsgBox(ex.ToString)
        End Try


    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conf = MiriZo.AppConfig.ConfMngmnt.Load(FileConf)
        txtAccountSender.Text = Conf.MeltaVexMailConf.From.User
        txtDisplay.Text = Conf.MeltaVexMailConf.From.DisplayName

        txtInterval.Text = Conf.MeltaVexAppConfigData.TimeToCheckChange.ToString

        txtMailReceipt.Text = Conf.MeltaVexMailConf.To.MailBox
        txtMailSender.Text = Conf.MeltaVexMailConf.From.MailBox
        txtPassword.Text = Conf.MeltaVexMailConf.From.Password
        txtServerSender.Text = Conf.MeltaVexMailConf.From.NameSever
        txtSubject.Text = Conf.MeltaVexMailConf.Email.Subject

        txtWebSrv.Text = Conf.MeltaVexAppConfigData.URLWebServLocateIP
        txtPort.Text = Conf.MeltaVexMailConf.From.Port.ToString

        chkAut.Checked = Conf.MeltaVexMailConf.From.Secure
        chkSendOnStart.Checked = Conf.MeltaVexAppConfigData.SendMailAlwaysOnStart
    End Sub

    Private Sub txtInterval_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInterval.KeyPress
        ' Control keys such as Backspace still pass, but pasted text is not filtered, so the
        ' TryParse calls in btnSave_Click can still receive non-digits.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            Beep()
            e.Handled = True
        End If
    End Sub

    Private Sub txtPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPort.KeyPress
        ' Same rule as txtInterval_KeyPress.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            Beep()
            e.Handled = True
        End If
    End Sub
End Class
