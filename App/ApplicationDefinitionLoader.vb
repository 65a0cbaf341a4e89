' Exported through MEF, this class gives the model loader a one-item list of streams, read from
' the definition file under the app domain's base directory.
Imports Microsoft.LightSwitch.Model
Imports System.ComponentModel.Composition

<Export(GetType(IApplicationDefinitionLoaderService))>
Public Class ApplicationDefinitionLoader
    Implements IApplicationDefinitionLoaderService

    Private Const AppDefinition = "bin/ApplicationDefinition.lsml"
    Function LoadModelFragments() As System.Collections.Generic.IEnumerable(Of System.IO.Stream) Implements IApplicationDefinitionLoaderService.LoadModelFragments
        Dim streams As New System.Collections.Generic.List(Of System.IO.Stream)
        ' File.OpenRead throws if the file is missing, and the open stream is left for the caller
        ' to close.
        streams.Add(System.IO.File.OpenRead(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, AppDefinition)))

        Return streams
    End Function
End Class
