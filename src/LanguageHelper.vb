Imports System.ComponentModel
Imports System.Globalization
Imports System.Threading

Module LanguageHelper

    ''' <summary>
    ''' Sets the UI culture named by languageName and applies the form's resources for it again, to
    ''' the form and to every control on it.
    ''' </summary>
    Public Sub SetLanguage(ByVal languageName As String, ByVal frm As Form)
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(languageName)
        Dim resources As New ComponentResourceManager(frm.GetType())
        resources.ApplyResources(frm, "$this")
        ApplyControls(frm.Controls, resources)
    End Sub

    Private Sub ApplyControls(ByVal controls As Control.ControlCollection, ByVal resources As ComponentResourceManager)
        For Each ctl As Control In controls
            resources.ApplyResources(ctl, ctl.Name)
            ApplyControls(ctl.Controls, resources)
        Next
    End Sub
End Module
