Imports System.Reflection
Imports System.Threading

''' <summary>
''' Opens MainForm as the program does and reaches its private members. Tests that run behind the
''' program's own check give _baseOffset and the other three hidden values numbers of their own.
''' </summary>
Friend Module Harness
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Friend Function GetField(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Members).GetValue(target)
    End Function

    Friend Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Members).SetValue(target, value)
    End Sub

    ''' <summary>Calls a private or protected method and lets its own exception through.</summary>
    Friend Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Try
            Return target.GetType().GetMethod(name, Members).Invoke(target, args)
        Catch ex As TargetInvocationException
            System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>Shows the form; WinForms hands an error in Load to Application.ThreadException.</summary>
    Friend Function ShowAndCatch(ByVal form As Form) As Exception
        Dim caught As Exception = Nothing
        Dim handler As New ThreadExceptionEventHandler(Sub(sender, e) caught = e.Exception)
        AddHandler Application.ThreadException, handler
        Try
            form.Show()
        Finally
            RemoveHandler Application.ThreadException, handler
        End Try
        Return caught
    End Function

    Friend Function ShowBehindCheck() As App.MainForm
        Dim form As New App.MainForm()
        SetField(form, "_baseOffset", 30)
        SetField(form, "_captureIndex", 90)
        SetField(form, "_exponent", 0.5!)
        SetField(form, "_windowTitle", "test")
        Dim failure As Exception = ShowAndCatch(form)
        If failure IsNot Nothing Then Throw New Xunit.Sdk.XunitException("Load failed: " & failure.ToString())
        Return form
    End Function
End Module

''' <summary>
''' Base for tests that open forms or change settings: each test starts from the settings'
''' defaults, whatever a saved user.config holds, and its forms are gone afterwards.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Form As App.MainForm

    Protected Sub New()
        For Each setting As Configuration.SettingsProperty In My.Settings.Properties
            Dim converter = ComponentModel.TypeDescriptor.GetConverter(setting.PropertyType)
            My.Settings(setting.Name) = converter.ConvertFromInvariantString(CStr(setting.DefaultValue))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Dispose()
        My.MyProject.Forms.Form2 = Nothing
        My.MyProject.Forms.Form4 = Nothing
    End Sub
End Class
