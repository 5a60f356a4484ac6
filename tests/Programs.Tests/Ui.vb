Imports System.Reflection

''' <summary>
''' Uses the windows as a person would: lets them run for a while, answers their message boxes and
''' dialogs, and starts a program on its own when it is meant to end.
''' </summary>
Module Ui
    ''' <summary>
    ''' Runs action; every message box shown meanwhile is read and closed with OK, and the first
    ''' other modal dialog is handed to user. Returns the texts of the message boxes.
    ''' </summary>
    Function Answering(ByVal action As Action, Optional ByVal user As Action(Of Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim answered As New List(Of Form)
        Dim boxes As New Timer With {.Interval = 50}
        Dim dialogs As New Timer With {.Interval = 50}
        AddHandler boxes.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.Close()
                    answered.Add(box)
                Next
            End Sub
        AddHandler dialogs.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.GetType().Name <> "MessageBoxForm")
                If dialog IsNot Nothing AndAlso user IsNot Nothing Then
                    dialogs.Stop()
                    user(dialog)
                End If
            End Sub
        boxes.Start()
        dialogs.Start()
        Try
            action()
        Finally
            boxes.Dispose()
            dialogs.Dispose()
            answered.ForEach(Sub(box) box.Dispose())
        End Try
        Return messages
    End Function

    Sub Pump(ByVal seconds As Double)
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    Function Invoke(ByVal owner As Object, ByVal name As String, ParamArray arguments() As Object) As Object
        Return owner.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(owner, arguments)
    End Function

    ''' <summary>
    ''' Starts program (an assembly the tests reference) with HLLAPI_HOST pointing nowhere, waits for
    ''' its message box titled title, answers it with Enter, and tells whether the program ended.
    ''' </summary>
    Function EndsAfterMessage(ByVal program As Assembly, ByVal title As String) As Boolean
        Dim start As New ProcessStartInfo("mono", """" & program.Location & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("HLLAPI_HOST") = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        Using running = Process.Start(start)
            Dim window = ""
            For tries = 1 To 60
                window = Xdotool("search --name ^" & title & "$").Trim()
                If window <> "" Then Exit For
                Threading.Thread.Sleep(500)
            Next
            If window <> "" Then Xdotool("windowfocus --sync " & window.Split(CChar(vbLf))(0) & " key Return")
            Dim ended = running.WaitForExit(20000)
            If Not ended Then running.Kill()
            Return window <> "" AndAlso ended
        End Using
    End Function

    Private Function Xdotool(ByVal arguments As String) As String
        Using tool = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output
        End Using
    End Function
End Module
