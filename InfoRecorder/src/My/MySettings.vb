Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Takes the values of the per-version copy that Admin and InfoSetup edit, each converted
        ''' to its setting's type, so what they saved is what the program uses.
        ''' </summary>
        Public Sub TakeVersionValues(ByVal GlobSettings As GlobalConfigReader)
            For Each Prop As Global.System.Configuration.SettingsProperty In Me.Properties
                If GlobSettings.Entries.ContainsKey(Prop.Name) Then
                    Me(Prop.Name) = Global.System.ComponentModel.TypeDescriptor.GetConverter(Prop.PropertyType).ConvertFromInvariantString(GlobSettings(Prop.Name))
                End If
            Next
        End Sub
    End Class
End Namespace
