Imports System.Configuration
Imports System.Globalization

''' <summary>
''' Drives the program's windows as a user would: answers the modal windows that a call opens and
''' sets the program's settings for one test. The tests run with the build output folder, which
''' holds DATA/ and GRAPHICS/, as working directory.
''' </summary>
Public MustInherit Class UiTest

    Protected Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
    End Sub

    ''' <summary>
    ''' Runs action; each window that it shows meanwhile is handed to answer, once the window's loop
    ''' runs, and then closed. Windows that answer opens need a Dialogs call of their own. Returns
    ''' the captions in order, a message box's as "caption: text"; what answer throws is thrown here.
    ''' </summary>
    Protected Shared Function Dialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim captions As New List(Of String)
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New Timer With {.Interval = 50}
        Dim failure As Exception = Nothing

        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Visible AndAlso known.Add(f) Then
                                           captions.Add(f.Text & MessageText(f))
                                           timer.Stop()
                                           f.BeginInvoke(Sub()
                                                             Try
                                                                 If answer IsNot Nothing Then answer(f)
                                                             Catch ex As Exception
                                                                 If failure Is Nothing Then failure = ex
                                                             End Try
                                                             If f.Visible Then f.Close()
                                                             timer.Start()
                                                         End Sub)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return captions
    End Function

    ' The text of a message box: under Mono a private field of its form.
    Private Shared Function MessageText(ByVal f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, "", ": " & CStr(field.GetValue(f)))
    End Function

    ''' <summary>
    ''' Runs action with one appSetting changed in the configuration that the program reads: under
    ''' Mono the one cached by ConfigurationManager's configuration system.
    ''' </summary>
    Protected Shared Sub WithSetting(ByVal key As String, ByVal value As String, ByVal action As Action)
        Const flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static
        Dim system As Object = GetType(ConfigurationManager).GetField("configSystem", flags).GetValue(Nothing)
        Dim config = CType(system.GetType().GetProperty("Configuration", flags).GetValue(system), Configuration)
        Dim setting As KeyValueConfigurationElement = config.AppSettings.Settings(key)
        Dim old As String = setting.Value

        setting.Value = value
        Try
            action()
        Finally
            setting.Value = old
        End Try
    End Sub

    ''' <summary>The main window with an awning chosen as a user would choose it.</summary>
    Protected Shared Function MainWith(ByVal model As String, ByVal ausfall As String, ByVal width As String, _
                                       ByVal ground As Integer, Optional ByVal mount As Integer = 0, Optional ByVal isolation As String = "") As frmMain
        Dim main As New frmMain()

        main.cmbMarType.SelectedItem = main.cmbMarType.Items.Cast(Of String)().First(Function(name) name.Trim = model)
        main.cmbHeight.SelectedItem = ausfall
        main.tbWidth.Text = width
        main.cmbAttachmGround.SelectedIndex = ground - 1
        main.cmbMountType.SelectedIndex = mount
        If isolation <> "" Then main.tbIsolation.Text = isolation
        main.Show()
        Return main
    End Function

End Class
