'
'*********************************************************************************************************************************
'* PROGRAM:  Setup.FRM
'* FUNCTION
'*	The  Setup Form is shown to edit the  TCP connection parameters.
'*
'*********************************************************************************************************************************
'
Friend Class Setup


    ''' <summary>
    ''' Clearing the flag here wipes a True left by an earlier OK. The g-strings keep their old
    ''' values.
    ''' </summary>
    Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
        DialogOK = False
        Me.Close()
    End Sub

    Private Sub Setup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'this is where we get the current configuration
        'and populate the Tcp information 
        If My.Forms.ActiveX_VB.Act6530x1.GetConfigItem("TCPPort1") = "" Then
            ' An empty TCPPort1 item falls back to port 23. Service and address get no default and
            ' may show empty.
            port.Text = "23"
        Else
            port.Text = My.Forms.ActiveX_VB.Act6530x1.GetConfigItem("TCPPort1")
        End If
        service.Text = My.Forms.ActiveX_VB.Act6530x1.GetConfigItem("TCPService1")
        address.Text = My.Forms.ActiveX_VB.Act6530x1.GetConfigItem("TCPAddress1")
    End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        ' The form stays open when either field is empty, so the user can correct it. An empty
        ' service field is accepted.
        If address.Text = "" Or port.Text = "" Then
            MsgBox("You must enter a host name/IP address and port")
        Else
            DialogOK = True
            gaddress = address.Text
            gport = port.Text
            gservice = service.Text
            Me.Close()
        End If
    End Sub

End Class
