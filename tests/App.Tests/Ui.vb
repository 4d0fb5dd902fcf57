Imports System.Diagnostics
Imports System.Collections.Generic
Imports System.Reflection

''' <summary>
''' Drives forms from a test: a modal dialog or message box that an action opens is handed to a callback
''' and then closed, so the action returns.
''' </summary>
Public Module Ui

    ''' <summary>Runs action; each form it opens or shows is passed to onOpen (which may close it) once its Load has run
    ''' (a Load that pumps messages would otherwise hand it over half loaded), and then closed. A failure in onOpen
    ''' is raised after the action, also where the program's own Try would swallow it.</summary>
    Public Sub Answer(ByVal action As Action, ByVal onOpen As Action(Of Form))
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New Timer With {.Interval = 50}, failure As Exception = Nothing
        Dim scan As Action =
            Sub()
                Dim loading = New StackTrace().GetFrames().Where(Function(f) f.GetMethod().Name.EndsWith("_Load")).Select(Function(f) f.GetMethod().DeclaringType).ToList()
                For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If frm.Visible AndAlso Not loading.Contains(frm.GetType()) AndAlso before.Add(frm) Then
                        Try
                            onOpen(frm)
                        Catch ex As Exception
                            If failure Is Nothing Then failure = ex
                        End Try
                        If Not frm.IsDisposed Then frm.Close()
                    End If
                Next
            End Sub
        AddHandler timer.Tick, Sub() scan()
        timer.Start()
        Try
            action()
            ' A form the action shows inside another one (frmMain's list views) is handed over once the action returns.
            timer.Stop()
            scan()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New InvalidOperationException(failure.Message, failure)
    End Sub

    ''' <summary>The text of a message box form (Mono keeps it in a private field).</summary>
    Public Function MessageText(ByVal frm As Form) As String
        Dim field As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If field Is Nothing Then Return frm.Text
        Return CStr(field.GetValue(frm))
    End Function

    ''' <summary>Shows a form modeless and lets its Load run.</summary>
    Public Function Open(Of T As {Form, New})() As T
        Dim frm As New T
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Clicks the explorer bar item showing text, as a user does.</summary>
    Public Sub ClickItem(ByVal bar As Control, ByVal text As String)
        bar.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>Calls a private event handler or method of a form, as the control's event would.</summary>
    Public Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

End Module
