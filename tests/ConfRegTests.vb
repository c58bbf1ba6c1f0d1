Public Class ConfRegTests

    <Fact>
    Public Sub ElProgramaSigueCorriendoYRestauraLaConfiguracionRegional()

        ' Start from a key that holds only one wrong value.
        Registry.CurrentUser.DeleteSubKeyTree("Control Panel\International", False)
        Using clave = Registry.CurrentUser.CreateSubKey("Control Panel\International")
            clave.SetValue("sDecimal", ",")
            clave.Flush()
        End Using

        Dim archivo = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono/registry/CurrentUser/control panel/international/values.xml")
        ' CodeBase, not Location: the runner loads a shadow copy that lacks the program's dependencies.
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & New Uri(GetType(ConfReg).Assembly.CodeBase).LocalPath & """") With {.UseShellExecute = False})
        Dim valores As Dictionary(Of String, String) = Nothing
        Try
            ' One Interval (ten seconds), then Mono saves the key a few seconds later.
            Dim limite = DateTime.Now.AddSeconds(40)
            Do
                Threading.Thread.Sleep(1000)
                valores = XDocument.Load(archivo).Root.Elements("value").ToDictionary(Function(v) v.@name, Function(v) v.Value)
            Loop Until valores("sDecimal") = "." OrElse DateTime.Now > limite

            Assert.False(p.HasExited)
        Finally
            If Not p.HasExited Then p.Kill()
        End Try

        Assert.Equal(41, valores.Count)
        Assert.Equal(".", valores("sDecimal"))
        Assert.Equal(",", valores("sThousand"))
        Assert.Equal("es-AR", valores("LocaleName"))
        Assert.Equal("00002c0a", valores("Locale"))

    End Sub

    <Fact>
    Public Sub AcercaDeMuestraElNombreDeLaMaquina()

        Dim textos As New List(Of String)
        Dim reloj As New Timer With {.Interval = 500}
        AddHandler reloj.Tick,
            Sub()
                ' Under Mono the message box is a form; its message is one of its string fields.
                For Each f As Form In Application.OpenForms
                    If TypeOf f IsNot ConfReg Then
                        For Each campo In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
                            If campo.FieldType Is GetType(String) Then textos.Add(campo.GetValue(f))
                        Next
                        reloj.Stop()
                        f.Close()
                        Exit For
                    End If
                Next
            End Sub

        Using formulario As New ConfReg
            reloj.Start()
            formulario.AcercaDeToolStripMenuItem.PerformClick()

            Assert.NotNull(formulario.Icon)
            Assert.NotNull(formulario.NotifyIcon1.Icon)
        End Using
        Assert.Contains("Aplicativo de soporte para la configuracion region de la maquina " & My.Computer.Name, textos)

    End Sub
End Class
