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
        MainMod.Tema = New Theme With {.BackColor1 = Color.WhiteSmoke, .BackColor2 = Color.LightSkyBlue,
                                       .BackColorMDI1 = Color.WhiteSmoke, .BackColorMDI2 = Color.LightSteelBlue}
        MainMod.cnnGespre = New SQLiteConnection(MainMod.CfgValues.GetValueString("GespreConnection", "") & ";foreign keys=true;")
        AddHandler MainMod.cnnGespre.StateChange, AddressOf MainMod.SQLiteForeignKeysOn
        ' The project's own OleDb stand-in: named through DI, since System.Data holds a type of the same name.
        Dim oledb As Type = GetType(MainMod).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        MainMod.cnnListino = Activator.CreateInstance(oledb)
        MainMod.cnnListino.ConnectionString = MainMod.CfgValues.GetValueString("ListinoConnection", "")
        MainMod.OCliente = Nothing
        ' UpdateRelease keeps its log file open for the process; an earlier start's stream is
        ' finalized first so that this one can open it again.
        GC.Collect() : GC.WaitForPendingFinalizers()
        Dim release As New UpdateRelease
        release.CheckDB()
        MainMod.Azienda = New AziendaAnag
        Return dst
    End Function

End Module
