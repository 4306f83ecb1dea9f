Imports MySql.Data.MySqlClient
Imports mjLib

Module modMain_App

	Public Function MainDBOpen() As Boolean
		Dim bRtn As Boolean
		' A DB_TABINDEX of "0", or no saved value, selects the Elvevan settings; any other value
		' uses the DB_* settings.
		Dim bElvevanDB As Boolean = (modMain.GetLocalSetting("DB_TABINDEX", "0") = "0")

		If bElvevanDB Then
			g_sDBIP = modMain.GetLocalSetting("DB_ElvevanIP", "")
			g_sDBName = modMain.GetLocalSetting("DB_ElvevanDB", "")
			g_sDBID = modMain.GetLocalSetting("DB_ElvevanID", "ralrarex")
			g_sDBPwd = Crypto.DecryptDES("<ENCRYPTED_DB_PASSWORD>", gCryptoKey)
		Else
			g_sDBIP = modMain.GetLocalSetting("DB_IP", "localhost")
			g_sDBName = modMain.GetLocalSetting("DB_NAME", "mjams")
			g_sDBID = modMain.GetLocalSetting("DB_ID", "mjams")
			g_sDBPwd = modMain.GetLocalSetting("DB_PWD", "<ENCRYPTED_DEFAULT_DB_PASSWORD>")
			' An empty saved password is passed on as empty and is not decrypted.
			If g_sDBPwd <> "" Then
				g_sDBPwd = Crypto.DecryptDES(g_sDBPwd, gCryptoKey)
			End If
		End If

		' Build Connection string
		Dim cb As New MySqlConnectionStringBuilder()
		cb("Data Source") = g_sDBIP
		cb("Database") = g_sDBName
		cb("User Id") = g_sDBID
		cb("Password") = g_sDBPwd

		' Open Database
		bRtn = gDB.DBOpen(cb.ConnectionString)
		If bRtn = False Then
			If bElvevanDB Then
				' After a failed open on the Elvevan settings the saved IP is cleared, so the
				' next start reads an empty address.
				modMain.SetLocalSetting("DB_ElvevanIP", "")
			End If
		End If

		Return bRtn
	End Function

End Module
