''' <summary>
''' The applications DMachine offers, loaded from Apps.xml beside the program.
''' </summary>
Public Module Apps
    ''' <summary>The available applications by key; DisplayApps makes the key the list item's key.</summary>
    Public ReadOnly Available As New Dictionary(Of String, clsAppHeader)

    ''' <summary>
    ''' Fills Available from Apps.xml. Each new frmController calls it, so it starts from an empty
    ''' dictionary.
    ''' </summary>
    Public Sub DMachineLoad()
        Available.Clear()
        For Each app As XElement In XDocument.Load(AppDomain.CurrentDomain.BaseDirectory & "Apps.xml").<apps>.<app>
            Available.Add(app.@key, New clsAppHeader With {.Name = app.@name, .Description = app.@description, .AutoStart = app.@autostart, .MaxInstances = app.@maxinstances})
        Next
    End Sub
End Module
