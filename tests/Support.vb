Imports System.Net
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: each test runs on a thread of its own, which gets its own default forms,
''' as the program's one UI thread does; message boxes are answered; the stand-in API is reset.
''' </summary>
Module Support

    Public Sub OnUiThread(test As Action)
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     test()
                                 Catch ex As Exception
                                     failure = ex
                                 Finally
                                     For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                         form.Dispose()
                                     Next
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Runs the action, pressing OK on each message box it shows; gives how many it showed.</summary>
    Public Function MessageBoxesShownBy(action As Action) As Integer
        Dim shown As Integer = 0
        Using answer As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                            shown += 1
                                            box.Close()
                                        Next
                                    End Sub
            answer.Start()
            action()
        End Using
        Return shown
    End Function

    Public Sub PumpUntil(done As Func(Of Boolean), seconds As Integer)
        Dim deadline As Date = Now.AddSeconds(seconds)
        While Not done() AndAlso Now < deadline
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Public Sub AllClear()
        Using client As New WebClient()
            client.UploadString(DefaultAPIUrl2 & "/platform/emergencies", "DELETE", "")
        End Using
    End Sub

    ''' <summary>The state that Login leaves for the stand-in's first user.</summary>
    Public Sub SignedInAsAnn()
        My.Computer.Registry.SetValue(GarmeLixRegistryKey, "userKey", Encrypt("UK-7d41a2"))
        WelvoTo.My.MySettings.Default.UserID = "1001"
        WelvoTo.My.MySettings.Default.UserKey = "UK-7d41a2"
        WelvoTo.My.MySettings.Default.Lat = "40.7128"
        WelvoTo.My.MySettings.Default.Lon = "-74.0060"
    End Sub
End Module
