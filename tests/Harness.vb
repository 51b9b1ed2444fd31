Imports System.Reflection
Imports Launcher.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the launcher's own forms in this process, against the update-server stand-in on
''' 127.0.0.1 (port in UPDATE_SERVER_PORT, else 8765), each test with a client folder of its own.
''' </summary>
Public Module Harness
    Public ReadOnly Port As String = If(Environment.GetEnvironmentVariable("UPDATE_SERVER_PORT"), "8765")
    Public ReadOnly Base1 As String = $"http://127.0.0.1:{Port}/PRD/"
    Public ReadOnly Base2 As String = $"http://127.0.0.1:{Port}/DEV/"
    Public ReadOnly Messages As New List(Of String)

    Sub New()
        ' LocalApplicationData, where the client folder and the user settings go, is the run's own.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Path.GetTempPath(), "launcher-tests", Guid.NewGuid().ToString("N")))
    End Sub

    ''' <summary>No client folder, the settings at their defaults and the bases pointed here.</summary>
    Public Function NewClient() As String
        Dim client = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "AURORA")
        If Directory.Exists(client) Then Directory.Delete(client, True)
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-US")
        Dim settings = MySettings.Default
        For Each p As Configuration.SettingsProperty In settings.Properties
            settings(p.Name) = Convert.ChangeType(p.DefaultValue, p.PropertyType)
        Next
        settings("sURLGITHUB1") = Base1
        settings("sURLGITHUB2") = Base2
        MyProject.Forms.FrmSplash = Nothing
        Messages.Clear()
        Return client
    End Function

    ''' <summary>Opens Form1 as the program does: its Load shows FrmSplash, which downloads.</summary>
    Public Function OpenLauncher() As Form1
        Dim form As New Form1()
        WithDialogs(Sub() form.Show())
        Return form
    End Function

    ''' <summary>Runs an action, closing each message box it shows and keeping its text in Messages.</summary>
    Public Sub WithDialogs(action As Action)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                            Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                            f.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
            Pump(200)
        Finally
            closer.Dispose()
        End Try
    End Sub

    ''' <summary>Lets the form's timers and downloads run for a while, or until done() holds.</summary>
    Public Function Pump(milliseconds As Integer, Optional done As Func(Of Boolean) = Nothing) As Boolean
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do While DateTime.Now < until
            Application.DoEvents()
            If done IsNot Nothing AndAlso done() Then Return True
            Threading.Thread.Sleep(10)
        Loop
        Return done Is Nothing
    End Function

    ''' <summary>Calls a private member of the launcher's forms.</summary>
    Public Function Invoke(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>Raises a control's event the way a user's input does (OnClick, OnMouseEnter, ...).</summary>
    Public Sub Raise(control As Control, onEvent As String, Optional e As EventArgs = Nothing)
        control.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {If(e, EventArgs.Empty)})
    End Sub
End Module
