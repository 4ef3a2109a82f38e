''' <summary>
''' Applies a form's own resources, under the current UI culture, to the form and to every
''' control in it, nested ones too, each under its Name.
''' </summary>
Public Class Resource_loader

    Public Shared Sub load_resources(ByVal form As System.Windows.Forms.Form)
        Dim resources As New System.ComponentModel.ComponentResourceManager(form.GetType())
        resources.ApplyResources(form, "$this")
        load_resources(resources, form.Controls)
    End Sub

    Private Shared Sub load_resources(ByVal resources As System.ComponentModel.ComponentResourceManager, ByVal controls As System.Windows.Forms.Control.ControlCollection)
        For Each control As System.Windows.Forms.Control In controls
            resources.ApplyResources(control, control.Name)
            load_resources(resources, control.Controls)
        Next
    End Sub

End Class
