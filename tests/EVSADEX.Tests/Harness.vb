Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' All tests share the program's one state, so they form one collection; after the last one its
''' windows are disposed on their thread, before the runner exits.
''' </summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramCollection), IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(Sub()
                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                     f.Dispose()
                 Next
                 EVSADEX.My.MyProject.Forms.InPW.Dispose()
             End Sub)
    End Sub
End Class

''' <summary>
''' Runs every test on one thread, as the program runs on one: its forms and the My.Forms default
''' instances (FrmMain, InPW, Frm_Display_Event) live there. While a test pumps messages, a timer
''' answers the program's dialogs: it notes and closes each message box, and answers the password
''' dialog with Password (Cancel when it is Nothing).
''' </summary>
Friend Module Harness
    Private ReadOnly Work As New BlockingCollection(Of System.Action)
    Private Worker As Thread
    Private WithEvents Closer As System.Windows.Forms.Timer
    Public Messages As New List(Of String)
    Public Password As String

    Public Sub OnUi(ByVal body As System.Action)
        SyncLock Work
            If Worker Is Nothing Then
                Worker = New Thread(AddressOf Serve)
                Worker.IsBackground = True
                Worker.SetApartmentState(ApartmentState.STA)
                Worker.Start()
            End If
        End SyncLock
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             Messages.Clear()
                             Password = Nothing
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Serve()
        Closer = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
        For Each job As System.Action In Work.GetConsumingEnumerable()
            job()
        Next
    End Sub

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            ElseIf TypeOf f Is InPW AndAlso f.Visible Then
                Dim dialog As InPW = CType(f, InPW)
                If Password Is Nothing Then
                    dialog.Button2.PerformClick()
                Else
                    dialog.TextBox1.Text = Password
                    dialog.Button1.PerformClick()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Pumps messages, so that TmrMain drives the module steps, until done holds or time is up.
    ''' </summary>
    Public Function Pump(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 30) As Boolean
        Dim limit As Date = Now.AddSeconds(seconds)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Thread.Sleep(2)
        End While
        Return done()
    End Function

    Public Function Saw(ByVal text As ParaSet.info_Text) As Func(Of Boolean)
        Return Function() Messages.Contains(Info(text))
    End Function

    Public Function BesideExe(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, name)
    End Function

    ''' <summary>
    ''' Sets the stand-in module's registers (module.txt) to the given register=value lines.
    ''' </summary>
    Public Sub SetModule(ByVal ParamArray lines() As String)
        File.WriteAllLines(BesideExe("module.txt"), lines)
    End Sub

    Public Function Register(ByVal address As Integer) As Integer
        For Each line As String In File.ReadAllLines(BesideExe("module.txt"))
            If line.StartsWith(address & "=") Then Return CInt(line.Substring(line.IndexOf("=") + 1))
        Next
        Return 0
    End Function

    ''' <summary>
    ''' The program's default instances, as its own code reaches them.
    ''' </summary>
    Public Function Main() As FrmMain
        Return EVSADEX.My.MyProject.Forms.FrmMain
    End Function

    Public Function EventWindow() As Frm_Display_Event
        Return EVSADEX.My.MyProject.Forms.Frm_Display_Event
    End Function

    ''' <summary>
    ''' Shows the main window once, as the program starts it; the module cycle then runs while a
    ''' test pumps messages. Quiet stops it, for tests that call the program's routines directly.
    ''' </summary>
    Public Sub Started()
        If Not Main.Visible Then Main.Show()
        Main.TmrMain.Enabled = True
    End Sub

    Public Sub Quiet()
        Started()
        Main.TmrMain.Enabled = False
        Application.DoEvents()
    End Sub
End Module
