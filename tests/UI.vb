Option Strict Off
Option Explicit On

Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs test bodies on one UI thread (Mono's Windows Forms keeps a form on the thread that made
''' it), starts the main window as the program does, and answers dialogs that open meanwhile.
''' </summary>
Friend Module UI
    Private ReadOnly M_queue As New BlockingCollection(Of Action)
    Private M_thread As Thread
    Private M_timer As System.Windows.Forms.Timer

    ''' <summary>Texts of the message boxes answered since the last Reset.</summary>
    Public Messages As New List(Of String)
    ''' <summary>The button pressed on a message box.</summary>
    Public MsgBoxAnswer As DialogResult = DialogResult.OK
    ''' <summary>What to do with another dialog, by its type name.</summary>
    Public DialogHandlers As New Dictionary(Of String, Action(Of Form))

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        SyncLock M_queue
            If M_thread Is Nothing Then
                M_thread = New Thread(Sub()
                                          For Each work In M_queue.GetConsumingEnumerable()
                                              work()
                                          Next
                                      End Sub)
                M_thread.IsBackground = True
                M_thread.SetApartmentState(ApartmentState.STA)
                M_thread.Start()
            End If
        End SyncLock
        M_queue.Add(Sub()
                        Try
                            body()
                        Catch ex As Exception
                            failure = ex
                        Finally
                            done.Set()
                        End Try
                    End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>A new main window, started as My.MyApplication starts it.</summary>
    Public Function StartApp() As frmWL21MM
        If M_timer Is Nothing Then
            M_timer = New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler M_timer.Tick, AddressOf AnswerDialogs
            M_timer.Start()
        End If
        Messages.Clear()
        MsgBoxAnswer = DialogResult.OK
        DialogHandlers.Clear()
        If Global.WL21MM.My.MyProject.Forms.m_frmWL21MM IsNot Nothing Then
            WL21MMCfgCopy(udtWL21MMNowCfg, udtWL21MMOldCfg)
            Global.WL21MM.My.MyProject.Forms.frmWL21MM.Dispose()
        End If
        G_intEditWlType = 0
        udtWL21MMNowCfg.Initialize()
        udtWL21MMOldCfg.Initialize()
        udtWL21MMBackCfg.Initialize()
        Global.WL21MM.My.MyProject.Forms.frmWL21MM.Show()
        Application.DoEvents()
        Return Global.WL21MM.My.MyProject.Forms.frmWL21MM
    End Function

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim strType As String = frm.GetType().Name
            If strType = "MessageBoxForm" Then
                Messages.Add(CStr(frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)))
                frm.DialogResult = MsgBoxAnswer
            ElseIf DialogHandlers.ContainsKey(strType) AndAlso frm.Visible Then
                DialogHandlers(strType)(frm)
            End If
        Next
    End Sub

    ''' <summary>A control of the form by its name.</summary>
    Public Function Ctl(Of T As Control)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.Controls.Find(strName, True)(0), T)
    End Function

    ''' <summary>Raises a protected On… event method, as a click or a key does.</summary>
    Public Sub Raise(ByVal target As Object, ByVal strMethod As String, ByVal args As EventArgs)
        target.GetType().GetMethod(strMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>Selects a tab as a click on it does.</summary>
    Public Sub ClickTab(ByVal frm As frmWL21MM, ByVal intIndex As Integer)
        frm.TabControl1.SelectedIndex = intIndex
        Raise(frm.TabControl1, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Answers the next file dialog with strPath, as typing the name and pressing Save or Open does.</summary>
    Public Sub AnswerFileDialog(ByVal strPath As String)
        UI.DialogHandlers("DialogForm") = Sub(dlg)
                                              UI.DialogHandlers.Remove("DialogForm")
                                              dlg.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = strPath
                                              dlg.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                                          End Sub
    End Sub

    ''' <summary>Ticks or unticks a check box as a click does (Mono raises CheckStateChanged only then).</summary>
    Public Sub Tick(ByVal chk As CheckBox)
        UI.Raise(chk, "OnClick", EventArgs.Empty)
    End Sub
End Module
