Imports System.Linq
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on a window thread of its own, as the program runs Form2, and answers the modal
''' windows that a job opens (MsgBox, Form_CH_Msg_01, the file dialogs) from a timer on that thread.
''' </summary>
Friend Module Ui

    Public Sub WithForm(ByVal body As Action(Of OBVOLIN.Form2))
        OnWindowThread(Sub()
                           Using f As New OBVOLIN.Form2()
                               f.Show()
                               body(f)
                           End Using
                       End Sub)
    End Sub

    Public Sub OnWindowThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(60000) Then Throw New TimeoutException("The window thread did not finish.")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Runs act and answers the first modal window that fits; returns it, or Nothing.</summary>
    Public Function Answer(ByVal act As Action, ByVal fits As Func(Of Form, Boolean), ByVal reply As Action(Of Form)) As Form
        Dim found As Form = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim w As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Modal AndAlso o.Visible AndAlso fits(o))
                                   If w Is Nothing Then Return
                                   timer.Stop()
                                   found = w
                                   reply(w)
                               End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        Return found
    End Function

    ''' <summary>Answers Form_CH_Msg_01 with Yes or No.</summary>
    Public Function Confirm(ByVal act As Action, ByVal yes As Boolean) As OBVOLIN.Form_CH_Msg_01
        Return Answer(act, Function(w) TypeOf w Is OBVOLIN.Form_CH_Msg_01,
                      Sub(w)
                          Dim dialog = CType(w, OBVOLIN.Form_CH_Msg_01)
                          If yes Then dialog.Yes_Btn.PerformClick() Else dialog.No_Btn.PerformClick()
                      End Sub)
    End Function

    ''' <summary>Answers a MsgBox with OK and returns its text, or Nothing when none opened.</summary>
    Public Function MessageOf(ByVal act As Action) As String
        Dim text As String = Nothing
        Answer(act, Function(w) w.GetType().Name = "MessageBoxForm",
               Sub(w)
                   text = w.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(w)
                   w.Close()
               End Sub)
        Return text
    End Function

    ''' <summary>Answers an open or save file dialog with a path.</summary>
    Public Sub ChooseFile(ByVal act As Action, ByVal path As String)
        Dim found = Answer(act, Function(w) w.GetType().Name = "DialogForm",
                           Sub(w)
                               w.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                               w.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                           End Sub)
        Assert.NotNull(found)
    End Sub

    ''' <summary>Raises a control's event as a click or press of the mouse would.</summary>
    Public Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>A control of Form2 by its field name, on a hidden tab too.</summary>
    Public Function Field(Of T)(ByVal f As OBVOLIN.Form2, ByVal name As String) As T
        Return GetType(OBVOLIN.Form2).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Public Function TempFolder() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "obvolin-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Return dir
    End Function

End Module
