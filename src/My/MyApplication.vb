' Serves assemblies embedded as resources when the current AppDomain cannot resolve a reference by
' itself. Each requested name is matched by substring and loaded from its byte array.
Namespace My

    Partial Friend Class MyApplication

        Private WithEvents Domaene As System.AppDomain = System.AppDomain.CurrentDomain

        Private Function Domaene_AssemblyResolve(ByVal sender As Object, ByVal args As System.ResolveEventArgs) As System.Reflection.Assembly Handles Domaene.AssemblyResolve
            If args.Name.Contains("CoreAudioApi") Then
                Return System.Reflection.Assembly.Load(My.Resources.CoreAudioApi)
            End If
            ' "AxInterop.WMPLib" also contains "Interop.WMPLib", so this test must come before the
            ' next one. Otherwise an AxInterop request would get the plain interop assembly.
            If args.Name.Contains("AxInterop.WMPLib") Then
                Return System.Reflection.Assembly.Load(My.Resources.AxInterop_WMPLib)
            End If
            If args.Name.Contains("Interop.WMPLib") Then
                Return System.Reflection.Assembly.Load(My.Resources.Interop_WMPLib)
            End If
            If args.Name.Contains("ColorSlider") Then
                Return System.Reflection.Assembly.Load(My.Resources.ColorSlider)
            End If
            ' Returning Nothing lets the runtime raise its usual load failure for any other name.
            Return Nothing
        End Function

    End Class

End Namespace
