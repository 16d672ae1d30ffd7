Imports System.IO

''' <summary>
''' The MQTT broker and topic that frmTD_JIG publishes the IQC results to.
''' </summary>
Public Class frmMqtt
    ''' <summary>
    ''' Reads the first line of Config\TD_Mqtt_Config.ini, "broker,topic" (e.g.
    ''' "localhost,welnodex/iqc"), into the two boxes and frmTD_JIG.mqttBroker/mqttTopic. Returns
    ''' False and changes nothing when the file is missing or the line has no comma or no broker.
    ''' </summary>
    Public Function loadMqtt() As Boolean
        Dim filePath As String = System.AppDomain.CurrentDomain.BaseDirectory & "\Config\TD_Mqtt_Config.ini"
        If Not File.Exists(filePath) Then Return False

        Dim fields() As String = (File.ReadLines(filePath).FirstOrDefault() & "").Split(","c)
        If fields.Length < 2 OrElse fields(0).Trim() = "" Then Return False

        txbMqttAd.Text = fields(0).Trim()
        txbMqttTp.Text = fields(1).Trim()
        frmTD_JIG.mqttBroker = txbMqttAd.Text
        frmTD_JIG.mqttTopic = txbMqttTp.Text
        Return True
    End Function
End Class
