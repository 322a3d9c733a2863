Imports System.Data.SQLite

''' <summary>
''' Sets up MainMod as MyApplication's Startup does, on a fresh copy of the program's DATA folder,
''' behind the activation check (as a user who got past it).
''' </summary>
Friend Module TestEnv

    Friend Function Start() As String
        Dim src As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DATA")
        Dim dst As String = Path.Combine(Path.GetTempPath(), "DI.Tests." & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dst)
        For Each f As String In Directory.GetFiles(src)
            File.Copy(f, Path.Combine(dst, Path.GetFileName(f)))
        Next
        AppDomain.CurrentDomain.SetData("DataDirectory", dst)
        MainMod.AziendaListinoLogoBig = DI.My.Resources.Idem.LogoBig
        MainMod.AziendaListinoLogoSmall = DI.My.Resources.Idem.LogoSmall
        MainMod.AziendaListinoRagSoc = DI.My.Resources.Idem.RagioneSociale
        MainMod.AziendaListinoGespreURL = DI.My.Resources.Idem.GespreURL
        MainMod.Tema = New Theme With {.BackColor1 = Color.WhiteSmoke, .BackColor2 = Color.LightSkyBlue,
                                       .BackColorMDI1 = Color.WhiteSmoke, .BackColorMDI2 = Color.LightSteelBlue}
        MainMod.cnnGespre = New SQLiteConnection(MainMod.CfgValues.GetValueString("GespreConnection", "") & ";foreign keys=true;")
        AddHandler MainMod.cnnGespre.StateChange, AddressOf MainMod.SQLiteForeignKeysOn
        ' The project's own OleDb stand-in: named through DI, since System.Data holds a type of the same name.
        Dim oledb As Type = GetType(MainMod).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        MainMod.cnnListino = Activator.CreateInstance(oledb)
        MainMod.cnnListino.ConnectionString = MainMod.CfgValues.GetValueString("ListinoConnection", "")
        MainMod.OCliente = Nothing
        Dim release As New UpdateRelease
        release.CheckDB()
        MainMod.Azienda = New AziendaAnag
        Return dst
    End Function

    ''' <summary>stubs/ValnonoServer/sample.sql (two sectors, three categories, five articles) made into a SQLite file.</summary>
    Friend Sub MakeSampleListino(ByVal file As String)
        Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not IO.File.Exists(Path.Combine(d.FullName, "stubs", "ValnonoServer", "sample.sql"))
            d = d.Parent
        End While
        Using c As New SQLiteConnection("Data Source=" & file)
            c.Open()
            Using cmd As New SQLiteCommand(IO.File.ReadAllText(Path.Combine(d.FullName, "stubs", "ValnonoServer", "sample.sql")), c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The sample list as the program's price list, as an update leaves it.</summary>
    Friend Sub UseSampleListino()
        Dim file As String = Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "Listino.MDB")
        If MainMod.cnnListino.State <> ConnectionState.Closed Then MainMod.cnnListino.Close()
        IO.File.Delete(file)
        MakeSampleListino(file)
    End Sub

    ''' <summary>Writes the controls' values into their rows, as leaving each field does.</summary>
    Friend Sub Typed(ByVal ParamArray controls As Control())
        For Each c As Control In controls
            For Each b As Binding In c.DataBindings : b.WriteValue() : Next
        Next
    End Sub

    ''' <summary>The file dialog answered with a path typed into its name box.</summary>
    Friend Function FileName(path As String) As Action(Of Form)
        Return Sub(f)
                   Dim all As New List(Of Control)
                   Dim walk As Action(Of Control) = Nothing
                   walk = Sub(c)
                              all.Add(c)
                              For Each x As Control In c.Controls : walk(x) : Next
                          End Sub
                   walk(f)
                   all.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   all.OfType(Of Button).First(Function(b) b.Text.Contains("Save") OrElse b.Text.Contains("Open")).PerformClick()
               End Sub
    End Function

End Module
