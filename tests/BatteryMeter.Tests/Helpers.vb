Imports System.Reflection

''' <summary>
''' What the tests share: the stand-in battery and the stand-ins' log beside the test output, the
''' stand-ins of stubs/ on PATH, and a way into the forms' private parts.
''' </summary>
Friend Module Helpers
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly StubsLog As String = IO.Path.Combine(Folder, "stubs.log")
    Private ReadOnly BatteryFile As String = IO.Path.Combine(Folder, "battery.txt")
    ''' <summary>What the forms' Load threw; Mono hands it to Application.ThreadException.</summary>
    Private ReadOnly Thrown As New List(Of Exception)

    Sub New()
        Environment.SetEnvironmentVariable("BATTERY_STATUS_FILE", BatteryFile)
        Environment.SetEnvironmentVariable("STUBS_LOG", StubsLog)
        Dim Stubs As String = IO.Path.GetFullPath(IO.Path.Combine(Folder, "../../../../../stubs"))
        Environment.SetEnvironmentVariable("PATH", Stubs & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        ' FRM_Main_Load makes the test host's folder the current directory, and its last line, the
        ' placeholder meter, is not found there. The art is in the test output: go back there.
        AddHandler Application.ThreadException, Sub(sender, e)
                                                    Thrown.Add(e.Exception)
                                                    Environment.CurrentDirectory = Folder
                                                End Sub
    End Sub

    Public Sub Battery(ByVal Line As String, ByVal Percent As String, Optional ByVal Remaining As Integer = 5430)
        IO.File.WriteAllText(BatteryFile, "PowerLineStatus=" & Line & vbLf & "BatteryLifePercent=" & Percent & vbLf &
                             "BatteryChargeStatus=High" & vbLf & "BatteryLifeRemaining=" & Remaining & vbLf)
    End Sub

    ''' <summary>A fresh default FRM_Main, loaded as at start.</summary>
    Public Function LoadMain() As FRM_Main
        Dim Main As FRM_Main = NewMain()
        Main.Show()
        CheckLoad()
        Return Main
    End Function

    ''' <summary>A fresh default FRM_Main, with the settings at their defaults: no notice, no shutdown.</summary>
    Public Function NewMain() As FRM_Main
        My.Settings.Reset()
        My.MyProject.Forms.FRM_Main = Nothing
        Thrown.Clear()
        Return My.MyProject.Forms.FRM_Main
    End Function

    ''' <summary>Load went through to its placeholder meter, and nothing else threw.</summary>
    Public Sub CheckLoad()
        Assert.Equal(1, Thrown.Count)
        Assert.Equal("Images\08.png", Assert.IsType(Of IO.FileNotFoundException)(Thrown(0)).Message)
    End Sub

    Public Sub Tick(ByVal Main As FRM_Main)
        Invoke(Main, "PWR_TIMER_Tick", Nothing, EventArgs.Empty)
    End Sub

    Public Function Part(Of T)(ByVal Owner As Object, ByVal Name As String) As T
        Return CType(Owner.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner, Nothing), T)
    End Function

    Public Sub Invoke(ByVal Owner As Object, ByVal Name As String, ByVal ParamArray Args() As Object)
        Owner.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Owner, Args)
    End Sub

    ''' <summary>Runs Action, and Answer on the window's thread once the modal window that Action opens is up.</summary>
    Public Sub WhileModal(ByVal Action As Action, ByVal Answer As Action)
        Dim Waiter As New Threading.Thread(Sub()
                                               For i As Integer = 1 To 100
                                                   Threading.Thread.Sleep(100)
                                                   For Each Window As Form In Application.OpenForms
                                                       If Window.Modal AndAlso Window.Visible Then
                                                           Window.BeginInvoke(Answer)
                                                           Return
                                                       End If
                                                   Next
                                               Next
                                           End Sub)
        Waiter.Start()
        Action()
        Waiter.Join()
    End Sub

    ''' <summary>Clicks the button whose text is Button on the open window titled Title.</summary>
    Public Sub Answer(ByVal Title As String, ByVal Button As String)
        For Each Window As Form In Application.OpenForms
            If Window.Text = Title Then
                For Each Item As Control In Window.Controls
                    If Item.Text.Replace("&", "") = Button Then
                        CType(Item, Button).PerformClick()
                        Return
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>The log's text once it holds Expected, or after five seconds.</summary>
    Public Function LogWith(ByVal Expected As String) As String
        Dim Text As String = ""
        For i As Integer = 1 To 50
            If IO.File.Exists(StubsLog) Then Text = IO.File.ReadAllText(StubsLog)
            If Text.Contains(Expected) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return Text
    End Function
End Module
