Imports System.Configuration
Imports uPLibrary.Networking.M2Mqtt

''' <summary>
''' The password dialog that guards the setup panel; the password is the SetupPassword setting in
''' App.config. It also holds the MQTT connection that frmTD_JIG's Load starts.
''' </summary>
Public Class frmLogin
    ''' <summary>
    ''' True when mqttConnect connected at start.
    ''' </summary>
    Public mqttStart As Boolean

    Private Sub frmLogin_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        txbPassword.Clear()
        txbPassword.Focus()
    End Sub

    ''' <summary>
    ''' The right password unlocks setup and opens its panel. Either way the dialog closes (Mono
    ''' ends ShowDialog on Close, not on the Hide in runSetupWindow), and a wrong password leaves
    ''' EnableSetup as it was, for the caller to act on. An empty or missing setting never matches.
    ''' </summary>
    Private Sub btnLoginOk_Click(sender As Object, e As EventArgs) Handles btnLoginOk.Click
        Dim password As String = ConfigurationManager.AppSettings("SetupPassword")
        If password <> "" AndAlso txbPassword.Text = password Then
            frmTD_JIG.EnableSetup = True
            frmTD_JIG.runSetupWindow()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Connects frmTD_JIG.MQTClient to the broker frmMqtt.loadMqtt read. Returns True when
    ''' connected, False on any failure, such as a broker that cannot be reached.
    ''' </summary>
    Public Function mqttConnect() As Boolean
        Try
            frmTD_JIG.MQTClient = New MqttClient(frmTD_JIG.mqttBroker)
            ' The client id must differ between testers on one broker, which drops the older of two
            ' connections with the same id.
            frmTD_JIG.MQTClient.Connect("JalleZa-" & Guid.NewGuid().ToString("N").Substring(0, 12))
            Return frmTD_JIG.MQTClient.IsConnected
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
