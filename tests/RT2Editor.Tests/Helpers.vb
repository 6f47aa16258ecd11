Imports System.Diagnostics
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Windows.Forms
Imports RT2_Editor

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The one thread that owns every form of the test run, as the program's own UI thread does.
''' </summary>
Friend Module UI
    Private pump As Control
    Private ReadOnly ready As New ManualResetEvent(False)

    Sub Run(action As Action)
        SyncLock ready
            If pump Is Nothing Then
                Dim t As New Thread(Sub()
                                        pump = New Control()
                                        pump.CreateControl()
                                        ready.Set()
                                        Application.Run()
                                    End Sub)
                t.SetApartmentState(ApartmentState.STA)
                t.IsBackground = True
                t.Start()
                ready.WaitOne()
            End If
        End SyncLock
        Dim err As Exception = Nothing
        pump.Invoke(New MethodInvoker(Sub()
                                          Try
                                              action()
                                          Catch ex As Exception
                                              err = ex
                                          End Try
                                      End Sub))
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>Pumps messages until cond holds; False when it did not within the time.</summary>
    Function WaitFor(cond As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim till = Date.Now.AddSeconds(seconds)
        Do Until cond()
            If Date.Now > till Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>Hands the next modal dialog that opens to look, which must close it.</summary>
    Function OnDialog(look As Action(Of Form)) As IDisposable
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                If d Is Nothing Then Return
                                tm.Stop()
                                tm.Dispose()
                                look(d)
                            End Sub
        tm.Start()
        Return tm
    End Function
End Module

''' <summary>
''' Starts the editor as the program does (its default frmMain instance, shown), with config.ini
''' beside it, and ends it again.
''' </summary>
Friend Module Editor
    ReadOnly Property Dir As String = Path.GetDirectoryName(GetType(Editor).Assembly.Location)
    ReadOnly Property IniPath As String = Path.Combine(Dir, "config.ini")

    ''' <summary>Writes config.ini from "section", "key=value" lines; Nothing removes it.</summary>
    Sub WriteIni(ParamArray lines As String())
        File.Delete(IniPath)
        If lines.Length > 0 Then File.WriteAllLines(IniPath, lines)
    End Sub

    ''' <summary>Shows a fresh frmMain; a settings dialog that its start opens is closed.</summary>
    Function Start() As frmMain
        Finish()
        Dim closer = OnDialog(Sub(d) d.Close())
        Dim f = Global.RT2_Editor.My.MyProject.Forms.frmMain
        f.Show()
        WaitFor(Function() False, 0.3)
        closer.Dispose()
        Return f
    End Function

    ''' <summary>Ends the editor as a closed program would: no timer, no handle.</summary>
    Sub Finish()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is frmMain Then
                Dim field = Function(name As String) GetType(frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                DirectCast(field("_T"), System.Windows.Forms.Timer)?.Stop()
                ' The popup editors belong to no form; disposed here, not by Mono's finalizer.
                For Each host In {"_chk", "_cbo", "_num", "_txt"}
                    DirectCast(field(host), IDisposable)?.Dispose()
                Next
            End If
            f.Close()
        Next
        Global.RT2_Editor.My.MyProject.Forms.frmMain = Nothing
        myModule.game = IntPtr.Zero
    End Sub
End Module

''' <summary>What a user's hand does: focus a control, right-click a list cell.</summary>
Friend Module User
    ''' <summary>Gives c the focus, as the user's click on it would, then runs the edit.</summary>
    Sub Edit(c As Control, change As Action)
        c.FindForm()?.Activate()
        c.Focus()
        change()
    End Sub
    Sub Edit(c As ToolStripItem, change As Action)
        Edit(DirectCast(c, ToolStripControlHost).Control, change)
    End Sub

    ''' <summary>
    ''' Selects the row named key, then presses and releases the right button over its column col,
    ''' through the list's own mouse handlers; returns the editor the popup then holds.
    ''' </summary>
    Function RightClick(l As myListView, key As String, col As Integer) As ToolStripItem
        Dim item = l.Items(key)
        item.Selected = True
        Dim r = item.SubItems(col).Bounds
        Dim args As New MouseEventArgs(MouseButtons.Right, 1, r.Left + 2, r.Top + r.Height \ 2, 0)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        l.GetType().GetMethod("OnMouseDown", flags).Invoke(l, {args})
        l.GetType().GetMethod("OnMouseUp", flags).Invoke(l, {args})
        Dim cms = DirectCast(l.FindForm(), frmMain).cms
        Return If(cms.Items.Count > 0, cms.Items(0), Nothing)
    End Function
End Module
