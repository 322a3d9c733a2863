' Application lifecycle handlers: startup prepares the data folder and theme, opens the Gespre
' SQLite database and the Listino OleDb archive, and checks activation. Startup migrates a legacy
' SQL Express archive into SQLite once before the normal open. Both connections are module-level
' objects that Startup assigns and closes and Shutdown disposes. Setting e.Cancel at any failed
' step stops the application from starting.
Imports System.Data.OleDb
Imports System.Object

Namespace My
	Partial Friend Class MyApplication
		Protected Overrides Function OnInitialize(commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean

			' Value is in milliseconds, so the splash stays at least three seconds.
			Me.MinimumSplashScreenDisplayTime = 3000
			MainMod.AziendaListinoLogoBig = My.Resources.Idem.LogoBig
			MainMod.AziendaListinoLogoSmall = My.Resources.Idem.LogoSmall
			MainMod.AziendaListinoRagSoc = My.Resources.Idem.RagioneSociale
			MainMod.AziendaListinoGespreURL = My.Resources.Idem.GespreURL

			Return MyBase.OnInitialize(commandLineArgs)

		End Function

		Private Sub MyApplication_Shutdown(sender As Object, e As System.EventArgs) Handles Me.Shutdown

			' Startup has usually closed this already, so the state check avoids a second Close
			' before Dispose.
			If Not cnnGespre Is Nothing Then

				If cnnGespre.State <> ConnectionState.Closed Then cnnGespre.Close()
				cnnGespre.Dispose()
				cnnGespre = Nothing

			End If

			If Not cnnListino Is Nothing Then

				If cnnListino.State <> ConnectionState.Closed Then cnnListino.Close()
				cnnListino.Dispose()
				cnnListino = Nothing

			End If

			CloseSplashScreen()

		End Sub

		''' <summary>
		''' Clearing the reference makes a later call a no-op.
		''' </summary>
		Private Sub CloseSplashScreen()
			If MyBase.SplashScreen IsNot Nothing Then
				MyBase.SplashScreen.Close()
				MyBase.SplashScreen = Nothing
			End If
		End Sub

		Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

			Dim GespreConnectionString As String = ""
			Dim Attivazione As KeyAtt
			Dim Obj As Attiva
			Dim ans As DialogResult

			' This must run before any connection opens, because the SQLite string resolves
			' |DataDirectory| here; an install in C:\App gives C:\App\DATA\Gespre.db.
			AppDomain.CurrentDomain.SetData("DataDirectory", Application.Info.DirectoryPath & "\DATA")

			Tema = New Theme
			With Tema
				.BackColor1 = Color.WhiteSmoke
				.BackColor2 = Color.LightSkyBlue
				.BackColorMDI1 = Color.WhiteSmoke
				.BackColorMDI2 = Color.LightSteelBlue
			End With

			GespreConnectionString = CfgValues.GetValueString("GespreConnection", "")
			' A legacy setting naming GESPRE.MDF triggers a one-time copy into SQLite; rewriting
			' the setting once the copy has run makes later starts skip this block.
			If GespreConnectionString.IndexOf("GESPRE.MDF", StringComparison.OrdinalIgnoreCase) >= 0 Then
				'GespreConnectionString contiene GESPRE.MDF => versione SQL SERVER Express LocalDB
				'Il programma va aggiornato automaticamente alla versione SQLite
				SQLEXPRConnectionString = GespreConnectionString
				GespreConnectionString = "Data Source=|DataDirectory|\Gespre.db"
				' The SQLite target must open before the copy runs; if it cannot, startup is
				' cancelled and no copy is tried.
				If OpenSQLiteDatabase(GespreConnectionString) = False Then
					e.Cancel = True
					Exit Sub
				Else
					Try
						Dim cp As New CopyDataFromSQLEXPR(SQLEXPRConnectionString)
						cp.CopyData()
						CfgValues.SetValueString("GespreConnection", GespreConnectionString)
					Catch ex As Exception
						HideSplashScreen()
						' A failed copy only shows a message; the setting keeps the old archive, so
						' the next start tries the copy again.
						GeneralMsg("Impossibile eseguire l'operazione di copia dei dati dalla versione precedente dell'archivio SQLEXPRESS di Gespre Lite:" & vbNewLine & ex.Message)
					End Try
				End If
			End If

			' Runs on every start, including right after a migration, so cnnGespre always comes
			' from this call when startup continues.
			If OpenSQLiteDatabase(GespreConnectionString) = False Then
				e.Cancel = True
				Exit Sub
			End If

			cnnListino = New OleDb.OleDbConnection
			cnnListino.ConnectionString = CfgValues.GetValueString("ListinoConnection", "")
			Try
				cnnListino.Open()
			Catch ex As Exception
				HideSplashScreen()
				GeneralMsg("Problemi durante l'accesso all'archivio Listino." & vbNewLine & ex.Message)
				e.Cancel = True
				Exit Sub
			End Try

			Attivazione = New KeyAtt
			' An activation failure shows the Attiva dialog; only Cancel closes the archives and
			' aborts, and any other result lets startup continue.
			If Attivazione.CheckAttivation() = False Then
				HideSplashScreen()
				Obj = New Attiva
				ans = Obj.ShowDialog()
				If ans = Windows.Forms.DialogResult.Cancel Then
					cnnGespre.Close()
					cnnListino.Close()
					Attivazione = Nothing
					e.Cancel = True
				End If
			End If

			' Startup only proves both archives can be opened and leaves them closed.
			cnnGespre.Close()
			cnnListino.Close()

			Azienda = New AziendaAnag

		End Sub

		''' <summary>
		''' Returns True only when Open succeeds; on failure it shows the error and returns False.
		''' The handler is attached before Open so it also fires for this first opening.
		''' </summary>
		Private Function OpenSQLiteDatabase(GespreConnectionString As String) As Boolean
			Dim ret As Boolean = False
			Try
				cnnGespre = New SQLite.SQLiteConnection
				cnnGespre.ConnectionString = GespreConnectionString & ";foreign keys=true;"
				AddHandler cnnGespre.StateChange, AddressOf SQLiteForeignKeysOn
				cnnGespre.Open()
				ret = True
			Catch ex As Exception
				HideSplashScreen()
				GeneralMsg("Problemi durante l'accesso all'archivio Gespre." & vbNewLine & ex.Message)
			End Try
			Return ret
		End Function
	End Class
End Namespace
