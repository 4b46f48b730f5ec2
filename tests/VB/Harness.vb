Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

Imports System.Windows.Forms
Imports Modbus = JetIOModbusTCP.JetIOAPI

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The module stand-in, started on a free port with the given settings.</summary>
Friend Class Device
    Implements IDisposable

    Public ReadOnly Address As String
    Private ReadOnly proc As Process
    Private session As Integer

    Public Sub New(ByVal ParamArray settings() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dir, "stubs/jetio/jetio-device"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Dim info As New ProcessStartInfo(Path.Combine(dir, "stubs/jetio/jetio-device"), "port=" & port & " " & String.Join(" ", settings))
        info.UseShellExecute = False
        info.RedirectStandardInput = True
        info.RedirectStandardOutput = True
        proc = Process.Start(info)
        proc.StandardOutput.ReadLine()
        Address = "127.0.0.1:" & port
    End Sub

    ''' <summary>Changes an input, such as "ai0=30", and waits until the device took it.</summary>
    Public Sub Input(ByVal setting As String)
        proc.StandardInput.WriteLine(setting)
        proc.StandardInput.Flush()
        proc.StandardOutput.ReadLine()
    End Sub

    ''' <summary>A session of the test's own, for reading and writing the device.</summary>
    Public Function Handle() As Integer
        If session = 0 Then Assert.Equal(0, Modbus.SYS_Install(session, Address))
        Return session
    End Function

    Public Function Holding(ByVal addr As Integer) As Short
        Dim value As Short
        Assert.Equal(0, Modbus.SYS_ReadModuleValues(Handle(), 3, addr, value, 1, 1))
        Return value
    End Function

    Public Function Coils() As Byte
        Dim value As Byte
        Assert.Equal(0, Modbus.SYS_ReadDiscreteModuleValues(Handle(), 0, 0, value, 1, 8))
        Return value
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If session <> 0 Then Modbus.SYS_Release(session)
        session = 0
        If Not proc.HasExited Then proc.Kill()
        proc.WaitForExit()
    End Sub
End Class

''' <summary>Drives forms on a UI thread of their own, as the program does.</summary>
Friend Module Ui
    ''' <summary>
    ''' Runs the action on a new UI thread. Message boxes that come up are closed, and their texts
    ''' returned in order.
    ''' </summary>
    Public Function Run(ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(Sub()
                                Dim closer As New Timer With {.Interval = 50}
                                AddHandler closer.Tick, Sub() CloseMessageBoxes(shown)
                                closer.Start()
                                Try
                                    action()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                                closer.Dispose()
                            End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Return shown
    End Function

    Private Sub CloseMessageBoxes(ByVal shown As List(Of String))
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Shows the form as the start does, and opens the module at the address.</summary>
    Public Function Open(Of T As {Form, New})(ByVal address As String, Optional ByVal box As String = "txtID") As T
        Dim form As New T()
        form.Show()
        form.Controls.Find(box, True)(0).Text = address
        CType(form.Controls.Find("cmdOpen", True)(0), Button).PerformClick()
        Return form
    End Function

    ''' <summary>One tick of a form's timer.</summary>
    Public Sub Tick(ByVal timer As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub

    ''' <summary>The form's module session handle.</summary>
    Public Function Session(ByVal form As Form) As Integer
        Return CInt(Field(form, "mHandle"))
    End Function

    ''' <summary>Whether the session is gone: releasing its handle again fails.</summary>
    Public Function Released(ByVal session As Integer) As Boolean
        Return Modbus.SYS_Release(session) <> 0
    End Function

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function
End Module
