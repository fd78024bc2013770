''' <summary>
''' One test a job of the program (see the jobs list), each through the program's own classes.
''' </summary>
Public Class Trabajos
    ''' <summary>
    ''' Folder under the start-up path where Principal installs the BC3 data. The install test
    ''' deletes it in its Finally, and the uninstall test creates it and expects the program to
    ''' remove it.
    ''' </summary>
    Private ReadOnly _datos As String = Path.Combine(Application.StartupPath, "datos")

    <Fact>
    Public Sub ArranqueAbreElRegistroDelAñoDelArchivo()
        ' Each ordinary window is closed as soon as it opens, so the Registro form that Main shows
        ' closes and Main returns; message boxes are still answered and recorded.
        Using r As New Respondedor(Sub(f) f.Close())
            Empieza.Main()
            Assert.Empty(r.Mensajes)
            Dim reg As Registro = Assert.IsType(Of Registro)(Assert.Single(r.Ventanas))
            ' The year is read from Registro's private field _Año by reflection, because the form
            ' does not expose it.
            Assert.Equal("2024", GetType(Registro).GetField("_Año", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(reg))
        End Using
        ' Start-up must not leave a galtedorCFG.txt file in the user's local application data
        ' folder.
        Assert.False(File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "galtedorCFG.txt")))
    End Sub

    <Fact>
    Public Sub ArranqueSinArchivoSoloMuestraElError()
        Dim archivo As String = Path.Combine(Application.StartupPath, "recursos", "galtedorCFG")
        ' With the resource moved aside, Main finds no galtedorCFG file. The Finally moves it back
        ' even when an assertion fails, so later tests still find it.
        File.Move(archivo, archivo & ".aparte")
        Try
            Using r As New Respondedor()
                Empieza.Main()
                ' Exactly one message box, naming the missing file, and no other window may open.
                Assert.Contains("galtedorCFG", Assert.Single(r.Mensajes))
                Assert.Empty(r.Ventanas)
            End Using
        Finally
            File.Move(archivo & ".aparte", archivo)
        End Try
    End Sub

    <Fact>
    Public Sub RegistroRechazaContraclaveVaciaOErronea()
        Using reg As New Registro("2024")
            reg.Show()
            Assert.Matches("^[0-9]{6}$", reg.TextBox2.Text)
            ' Each bad counter-key gets its own Respondedor, so Mensajes holds only the messages
            ' from that click: the one error text and nothing more.
            For Each contraclave As String In {"", "no es un número"}
                reg.TextBox1.Text = contraclave
                Using r As New Respondedor()
                    reg.Button2.PerformClick()
                    Assert.Equal({"La contraclave introducida no es correcta."}, r.Mensajes)
                End Using
            Next
            ' A rejected key leaves the form open.
            Assert.True(reg.Visible)
        End Using
        ' The rejected keys must not have been stored. AddIfMissing is True, so an absent setting
        ' reads as empty instead of failing, and SaveNow is False, so the check itself writes
        ' nothing.
        For Each nombre As String In {"ClaveA2024", "ClaveB2024"}
            Dim guardado As String = Nothing
            Call New DynamicSettings().AddGetMySetting(nombre, guardado, True, False)
            Assert.True(String.IsNullOrEmpty(guardado))
        Next
    End Sub

    <Fact>
    Public Sub DynamicSettingsGuardaParaElArranqueSiguiente()
        ' Each NuevoArranque call loads the settings afresh in a new application domain. A name
        ' that was never saved reads as "".
        Assert.Equal("", NuevoArranque().Leer("PruebaNuncaGuardada"))
        Try
            ' The value is saved in one domain and read in another, so it only comes back if Save
            ' wrote it to disk rather than leaving it in memory.
            NuevoArranque().Guardar("PruebaGuardada", "valor")
            Assert.Equal("valor", NuevoArranque().Leer("PruebaGuardada"))
        Finally
            ' The setting is reset to "" so that the next run starts from the same stored state.
            NuevoArranque().Guardar("PruebaGuardada", "")
        End Try
    End Sub

    <Fact>
    Public Sub BaseBC3SeInstalaUnaSolaVez()
        Const Pregunta As String = "Está accediendo a la base de datos en BC3 por primera vez, la instalación tardará unos minutos, ¿Desea continuar?"
        Try
            Using p As New Principal("2024")
                p.Show()
                Using r As New Respondedor()
                    ' Respondedor answers Yes, so the installation goes ahead. The first message
                    ' must be the first-access question.
                    p.Button2.PerformClick()
                    Assert.Equal(Pregunta, r.Mensajes.First())
                End Using
                Assert.StartsWith("~V|", File.ReadAllText(Path.Combine(_datos, "GaltedorBC3-R_2024.bc3")))
                Using r As New Respondedor()
                    ' The .bc3 file now exists, so a second click must not ask the question again.
                    p.Button2.PerformClick()
                    Assert.DoesNotContain(Pregunta, r.Mensajes)
                End Using
            End Using
        Finally
            ' The installed data is removed recursively, so the next run meets the first-access
            ' case again.
            Directory.Delete(_datos, True)
        End Try
    End Sub

    <Fact>
    Public Sub InstalarBC3SinArchivoTerminaConCancel()
        Dim origen As String = Path.Combine(Application.StartupPath, "recursos") & Path.DirectorySeparatorChar
        Using frm As New InstalarBC3("NoExiste.zip", "NoExiste.bc3", origen, Path.GetTempPath())
            Using r As New Respondedor()
                ' A missing zip ends the dialog with Cancel and shows one message that names the
                ' zip.
                Assert.Equal(DialogResult.Cancel, frm.ShowDialog())
                Assert.Contains("NoExiste.zip", Assert.Single(r.Mensajes))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DesinstalarBorraDatos()
        Directory.CreateDirectory(_datos)
        Dim archivo As String = Path.Combine(_datos, "GaltedorBC3-R_2024.bc3")
        File.WriteAllText(archivo, "~V|")
        Using p As New Principal("2024")
            p.Show()
            ' A file that can't be deleted (immutable, as the tests run as root): the error is
            ' shown, not success, and the program goes on.
            Process.Start("chattr", "+i """ & archivo & """").WaitForExit()
            Try
                Using r As New Respondedor()
                    p.Button1.PerformClick()
                    ' After the failed delete, the last message must not be the success text, and
                    ' the cursor must be back to Default.
                    Assert.NotEqual("Operación terminada", r.Mensajes.Last())
                    Assert.Equal(Cursors.Default, p.Cursor)
                End Using
            Finally
                ' The immutable flag is cleared in a Finally, so the second click and later runs
                ' can delete the file.
                Process.Start("chattr", "-i """ & archivo & """").WaitForExit()
            End Try
            Using r As New Respondedor()
                p.Button1.PerformClick()
                Assert.Equal("Operación terminada", r.Mensajes.Last())
            End Using
        End Using
        ' The successful uninstall removes the whole data folder, not just the file.
        Assert.False(Directory.Exists(_datos))
    End Sub

    <Fact>
    Public Sub IndicesMuestraSuFondoYVolverLaCierra()
        Dim fondo As Image = Nothing
        ' Starts as True, so the final assert fails if the callback never ran.
        Dim abiertaTrasVolver As Boolean = True
        Using p As New Principal("2024")
            p.Show()
            ' When the Indices window opens, this records its background, clicks its back button
            ' and notes whether it is still visible. It closes the window only in that case, so
            ' the test does not hang.
            Using r As New Respondedor(Sub(f)
                                           fondo = f.BackgroundImage
                                           CType(f, Indices).ButtonSalir.PerformClick()
                                           abiertaTrasVolver = f.Visible
                                           If abiertaTrasVolver Then f.Close()
                                       End Sub)
                p.Button3.PerformClick()
                Assert.IsType(Of Indices)(Assert.Single(r.Ventanas))
            End Using
        End Using
        Assert.NotNull(fondo)
        Assert.False(abiertaTrasVolver)
    End Sub

    ''' <summary>
    ''' The settings as a new start of the program finds them: each start is an application domain
    ''' of its own.
    ''' </summary>
    Private Shared Function NuevoArranque() As OtroArranque
        ' The new domain reuses the current setup information, so it loads the same assembly and
        ' configuration but reads the settings from scratch.
        Dim dominio As AppDomain = AppDomain.CreateDomain("OtroArranque", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Return CType(dominio.CreateInstanceAndUnwrap(GetType(OtroArranque).Assembly.FullName, GetType(OtroArranque).FullName), OtroArranque)
    End Function

    ''' <summary>
    ''' Deriving from MarshalByRefObject makes CreateInstanceAndUnwrap return a proxy. Calls
    ''' therefore run in the other domain, against that domain's settings.
    ''' </summary>
    Public Class OtroArranque
        Inherits MarshalByRefObject

        Public Sub Guardar(ByVal nombre As String, ByVal valor As String)
            ' AddIfMissing registers the name if it is new, and SaveNow writes it to disk at once.
            Call New DynamicSettings().AddSetMySetting(nombre, valor, True, True)
        End Sub

        Public Function Leer(ByVal nombre As String) As String
            Dim valor As String = Nothing
            ' The setting is registered if absent but not saved, so reading changes nothing that
            ' is stored.
            Call New DynamicSettings().AddGetMySetting(nombre, valor, True, False)
            Return valor
        End Function
    End Class
End Class
