Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the dialogs that the code under test opens, as a user would: each step acts on the
''' form shown last of those opened since the steps were given, and every form handled is noted
''' in Seen (type name, caption, message).
''' </summary>
Public Module UI
    Private ReadOnly Steps As New Queue(Of Action(Of Form))
    Private ReadOnly Background As New List(Of Form)
    Private WithEvents Clock As New Timer With {.Interval = 100}
    Public ReadOnly Seen As New List(Of String)

    ''' <summary>An error inside a dialog fails the test that opened it, rather than leaving the dialog open.</summary>
    Sub New()
        AddHandler Application.ThreadException, Sub(sender, e) Throw e.Exception
    End Sub

    Public Sub Answer(ParamArray actions() As Action(Of Form))
        Steps.Clear()
        Seen.Clear()
        Background.Clear()
        Background.AddRange(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
        For Each a In actions
            Steps.Enqueue(a)
        Next
        Clock.Start()
    End Sub

    Public ReadOnly Property Pending As Integer
        Get
            Return Steps.Count
        End Get
    End Property

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        If Steps.Count = 0 Then
            Clock.Stop()
            Return
        End If
        Dim top As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso Not Background.Contains(f) Then top = f
        Next
        If top Is Nothing Then Return
        Dim message = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Seen.Add(top.GetType().Name & ": " & top.Text & If(message Is Nothing, "", ": " & CStr(message.GetValue(top))))
        ' Run after this tick returns, so the timer keeps ticking while the step opens further dialogs.
        top.BeginInvoke(Steps.Dequeue(), top)
    End Sub

    ''' <summary>Works the form as its own type.</summary>
    Public Function Dialog(Of T As Form)(act As Action(Of T)) As Action(Of Form)
        Return Sub(f) act(DirectCast(f, T))
    End Function

    ''' <summary>Presses the button with this caption (access keys aside), on a message box or a form.</summary>
    Public Function Press(caption As String) As Action(Of Form)
        Return Sub(f) Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = caption).PerformClick()
    End Function

    ''' <summary>Leaves the form to close by itself.</summary>
    Public Function Expect(Of T As Form)() As Action(Of Form)
        Return Sub(f) Assert.IsType(Of T)(f)
    End Function

    Public Function Find(Of T As Control)(parent As Control, match As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso match(DirectCast(c, T)) Then Return DirectCast(c, T)
            Dim inner = Find(c, match)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Raises a control's event as the user's action does, e.g. Raise(list, "OnDoubleClick").</summary>
    Public Sub Raise(c As Control, handler As String, Optional e As EventArgs = Nothing)
        If e Is Nothing AndAlso TypeOf c Is LinkLabel Then e = New LinkLabelLinkClickedEventArgs(DirectCast(c, LinkLabel).Links(0))
        c.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Types a full path into a file dialog and confirms it.</summary>
    Public Function ChooseFile(path As String) As Action(Of Form)
        Return Sub(f)
                   Find(Of ComboBox)(f, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = "Save" OrElse b.Text.Replace("&", "") = "Open").PerformClick()
               End Sub
    End Function
End Module

''' <summary>
''' A temporary data folder made the working directory, with the "C:" subfolder that Mono maps
''' C:\ paths to and a desktop folder, as a Windows host has them.
''' </summary>
Public Class Workspace
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "mk-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Desktop As String = Path.Combine(Folder, "Desktop")
    Private ReadOnly OldDirectory As String = Directory.GetCurrentDirectory()

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Folder, "C:"))
        Directory.CreateDirectory(Desktop)
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Desktop)
        Directory.SetCurrentDirectory(Folder)
    End Sub

    ''' <summary>C:\RRUserRegistration.xml as the registration wizard leaves it.</summary>
    Public Sub Register(contact As String, school As String, email As String)
        Dim ds As New DataSet("Registration")
        Dim t = ds.Tables.Add("UserRegistration")
        For Each c In {"ContactPerson", "SchoolName", "EmailAddress"}
            t.Columns.Add(c)
        Next
        t.Rows.Add(contact, school, email)
        ds.WriteXml("C:\RRUserRegistration.xml", XmlWriteMode.WriteSchema)
    End Sub

    Public Function Report() As String
        Return File.ReadAllText(Path.Combine(Desktop, "RR_Report.txt"))
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Directory.SetCurrentDirectory(OldDirectory)
        Directory.Delete(Folder, True)
    End Sub
End Class
