Option Strict Off
Option Explicit On
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	' Check if the windows is shutting down
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		
		' The flag is set before the base handler runs, so close handlers triggered by the session
		' ending already see it. The base call must stay, or the form loses all default message
		' handling.
		If m.Msg = WM_QUERYENDSESSION Then systemShutdown = True
		MyBase.WndProc(m)
		
	End Sub
	
	' Handles the main timer tick
	Private Sub tmrDisplay_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrDisplay.Tick
		
		CommandControl()
		
	End Sub
	
	' Handles the one second timer
	Private Sub tmrSecond_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrSecond.Tick
		
		Setting(0) = Setting(0) + 1
		SessionTime = SessionTime + 1
		
		' This only applies when EditionCode is 0. Reaching SessionLimit ticks closes the program.
		If SessionTime >= SessionLimit And EditionCode = 0 Then CloseRequest(False, True)
		
		Window.SetActiveWindows()
		
		If Me.Text <> FullProductName Then Me.Text = FullProductName
		
		' Show a reminder if a user is not logged
		If CurrentUser = "" And Setting(15) <> 0 And Not ActivationKey.IsTrialOver(False) Then
			TimeSinceLogOnReminder = TimeSinceLogOnReminder + 1
			' The reminder is queued on every 10th tick while nobody is logged on.
			If TimeSinceLogOnReminder >= 10 Then
				TimeSinceLogOnReminder = 0
				Info.QueueMessage("Remember, a user must be logged on before " & Application.ProductName & " can be used", 1017)
				If Not LogOn.Visible Then Info.QueueMessage("If you can't see the logon window, press F2", 1019)
			End If
		End If
		
		' Display a reminder if its a trial edition
		If EditionCode = 0 Then
			TimeSinceTrialReminder = TimeSinceTrialReminder + 1
			' The trial reminder is queued once every 1500 ticks.
			If TimeSinceTrialReminder >= 1500 Then
				TimeSinceTrialReminder = 0
				Info.QueueMessage("Thank you for using the " & EditionNames(0) & " Edition of " & Application.ProductName, 1020)
			End If
		End If
		
		MaintainDB()
		
	End Sub
	
	' Updates the toolbar Date connected to the Date button
	' This button can be toggled between displaying "Today is <date>" and just "<date>"
	' or just for internal use. Adjusts what is displayed based on the correct settings.
	Private Sub UpdateDate()
		
		Dim dateS As String
		
		If Setting(11) <> 0 Then
			' With all four settings on, this builds "dddd d MMMM yyyy". When the weekday is off,
			' the string starts with a space.
			dateS = "dddd"
			ctmsb1DateDayOfWeek.Checked = True
		Else
			dateS = ""
			ctmsb1DateDayOfWeek.Checked = False
		End If
		
		If Setting(12) <> 0 Then
			dateS = dateS & " d"
			ctmsb1DateShowDay.Checked = True
		Else
			ctmsb1DateShowDay.Checked = False
		End If
		
		If Setting(13) <> 0 Then
			dateS = dateS & " MMMM"
			ctmsb1DateShowMonth.Checked = True
		Else
			ctmsb1DateShowMonth.Checked = False
		End If
		
		If Setting(14) <> 0 Then
			dateS = dateS & " yyyy"
			ctmsb1DateShowYear.Checked = True
		Else
			ctmsb1DateShowYear.Checked = False
		End If
		
		sbpDate.Text = Format(Today, dateS)
		
	End Sub
	
	' Updates the time on the toolbar depending on the settings
	Private Sub UpdateTime()
		
		' Setting(5) selects the 24-hour clock. The home time display below follows the same
		' setting.
		If Setting(5) <> 0 Then
			sbpTime.Text = Format(Now, "HH:mm:ss")
		Else
			sbpTime.Text = Format(Now, "h:mm:ss tt")
		End If
		
	End Sub
	
	' Updates the current user
	Private Sub UpdateCurrentUser()
		
		' Check if the Control buttons need to be Enabled or Disabled
		If CurrentUser = "" Then
			sbpUser.Text = "[ Please log on ]"
			' LockControls is called only when ControlsEnabled disagrees with the logon state, so
			' repeated ticks don't redo it.
			If ControlsEnabled Then LockControls(False)
		Else
			sbpUser.Text = CurrentUser
			If Not ControlsEnabled Then LockControls(True)
		End If
		
	End Sub
	
	' Update the information message bar at the bottom of the main window
	' If there is no currently showing message, display one of the waiting
	' messages.
	Private Sub UpdateInfoMessage()
		
		TimeSinceLastMessage = TimeSinceLastMessage + 1
		
		' A message rotates once Setting(22) * 2 ticks have passed, or at once if the bar is
		' empty. For example, Setting(22) = 5 rotates after 10 ticks. With Setting(22) = 0, a
		' showing message is kept until something clears it.
		If (TimeSinceLastMessage >= Setting(22) * 2 Or sbpInfo.Text = "") AndAlso Not (Setting(22) = 0 And sbpInfo.Text <> "") Then
			Dim MessageCount As Integer
			Dim message As String
			
			If InfoMessages.Count > 0 Then
				
				TimeSinceLastMessage = 0
				
				' Get the next message from the queue
				message = Info.GetMessage
				' The count is read after GetMessage, so the suffix reflects the queue once this
				' message has been taken.
				MessageCount = InfoMessages.Count
				' Add the number of waiting messages to the end of the message
				If MessageCount > 0 Then message = message & " (" & MessageCount & ")"
				
				sbpInfo.Text = message
				
			Else
				
				sbpInfo.Text = ""
				
			End If
			
		End If
		
		CurrentInfoMessage = sbpInfo.Text
		
		' 0 always hides, 1 always shows, and any other value shows the panel only while there is
		' text.
		If Setting(16) = 0 Then
			sb3.Visible = False
		ElseIf Setting(16) = 1 Then 
			sb3.Visible = True
		Else
			If sbpInfo.Text <> "" Then
				sb3.Visible = True
			Else
				sb3.Visible = False
			End If
		End If
		
	End Sub
	
	' Updates the process message on the toolbar status bar
	' These messages are displayed during the loading process
	' There may be many of them at once.
	Private Sub UpdateProcessMessage()
		
		Dim x As String
		Dim i As Integer
		
		x = ""
		
		For i = 0 To ProcessMessage.GetUpperBound(0)
			' Add the process message to the list of current process messages
			If ProcessMessage(i) <> "" Then
				If x <> "" Then x = x & ", "
				x = x & ProcessMessage(i)
				' A percent of -1 means none is shown, for example "Loading (40%), Saving".
				If ProcessPercent(i) <> -1 Then x = x & " (" & ProcessPercent(i) & "%)"
				Application.DoEvents()
			End If
		Next 
		
		sbpProcessMessage.Text = x
		
		' The same three-way rule as Setting(16): 0 hides, 1 shows, and any other value shows only
		' while there is text.
		If Setting(7) = 0 Then
			sb4.Visible = False
		ElseIf Setting(7) = 1 Then 
			sb4.Visible = True
		Else
			If x <> "" Then
				sb4.Visible = True
			Else
				sb4.Visible = False
			End If
		End If
		
	End Sub
	
	' Updates the status of the controls whether they are busy, playing or idle
	Private Sub UpdateApplicationStatus()
		
		Dim sound As Boolean
		Dim i As Integer
		
		sound = False
		
		' Check if any Players are playing
		For i = 0 To Player.GetUpperBound(0)
			If PlayerData(i, 3) = 1 Then
				sound = True
				Exit For
			End If
		Next 
		
		' Update the process status
		If Len(sbpProcessMessage.Text) > 0 Then
			sbpAppStatus.Text = "Busy"
		ElseIf sound Then 
			sbpAppStatus.Text = "Playing"
		Else
			sbpAppStatus.Text = "Idle"
		End If
		
	End Sub
	
	' Updates the status of the toolbar keys - detecting whether they are Enabled or Disabled
	' The overall status is determined by whether these is at lease one one key disabled or not
	' If there is at least one, then the status is considered disabled
	' This is determined by the StopKeyDetection array
	Private Sub UpdateKeyStatus()
		
		Dim disableText As String
		Dim i As Integer
		
		'  Check if the keys are Enabled or Disabled
		For i = 0 To StopKeyDetection.GetUpperBound(0)
			If StopKeyDetection(i) Then
				If Len(disableText) > 0 Then disableText = disableText & ", "
				If i <= 9 Then
					disableText = disableText & "Query " & i + 1
				ElseIf i = 10 Then 
					disableText = disableText & "Key Select"
				ElseIf i = 11 Then 
					disableText = disableText & "Activation Key"
				ElseIf i = 12 Then 
					disableText = disableText & "Media info"
				ElseIf i = 13 Then 
					disableText = disableText & "About"
				ElseIf (i >= 14) And (i <= 23) Then 
					disableText = disableText & "Filter " & (i - 13)
				End If
			End If
		Next 
		
		If Len(disableText) > 0 Then
			disableText = "Disabled: " & disableText
		Else
			disableText = "Enabled"
		End If
		
		sbpKeys.Text = disableText
		
	End Sub
	
	' Updates the status of the database
	' Checks if it is actually loaded or if it is empty/opened
	Private Sub UpdateDBStatus()
		
		If DatabaseLoaded Then
			Dim sbpText As String
			Dim c As Integer
			
			c = DataBase.NumberOfRecords
			If c > 0 Then
				' This adds group separators, for example 12345 gives "12,345". Unsaved changes
				' are appended as "12,345 / 7".
				sbpText = Format(c, "#,#,#")
			Else
				sbpText = "Empty"
			End If
			If DatabaseUnsavedChanges > 0 Then
				sbpText = sbpText & " / " & Format(DatabaseUnsavedChanges, "#,#,#")
			End If
			sbpDB.Text = sbpText
		Else
			sbpDB.Text = "N/A"
		End If
		
	End Sub
	
	' Updates the information on the link status of the players
	' Once more than one player has been opened, this routine checks
	' that all of the players, except the current player, are all linked
	' up properly so that no link is broken. It is possible to break links
	' when one player is set to "play out" before the next Player starts loading.
	' This link will be broken and harmless until all other players are
	' also closed causing the other Players to automatically re-open again.
	Private Sub UpdatePlayerLinkStatus()
		
		Dim n As Integer
		Dim p As Integer
		Dim t As String
		Dim a As String
		
		a = ""
		
		Dim EnabledLinks As Integer
		
		EnabledLinks = 0
		
		For n = 0 To Player.GetUpperBound(0)
			' Only 0 (broken) and 1 (linked) are counted. Any other result is ignored.
			p = MediaControl.CheckLink(n)
			
			If p = 0 Then
				If a = "" Then a = "Broken ("
				' A comma is added only after an existing entry, giving for example "Broken
				' (2,5)".
				If Mid(a, Len(a)) <> "(" Then a = a & ","
				a = a & n + 1
			ElseIf p = 1 Then 
				EnabledLinks = EnabledLinks + 1
			End If
		Next 
		
		If Len(a) > 0 Then a = a & ")"
		
		' When the Players have beom unlinked, possibly by one Player
		' playing out, then the next player started loading and closed
		' the first player, the rest are not linked. In these cases,
		' count how many there are and display that number.
		If EnabledLinks > 0 Then
			' Setting(204) is the flag UpdateHomeTime reads, so the control tick must run
			' UpdatePlayerLinkStatus before UpdateHomeTime or the home time works from the
			' previous tick's link state.
			Setting(204) = -1
			t = "Okay (" & EnabledLinks & ")"
		Else
			t = "No links"
			Setting(204) = 0
		End If
		
		Dim p1 As String
		
		p1 = ""
		' t is never empty, so the text is always "Okay (3), Broken (2)" or "No links" with any
		' broken list added.
		If Len(t) > 0 And Len(a) > 0 Then
			p1 = t & ", " & a
		Else
			p1 = t & a
		End If
		
		sbpPlayerLink.Text = p1
		
	End Sub
	
	' Displays the current total time until the end of the playlist.
	' The Home PC is a pre-determined Player which is always calculating
	' the time remaining in its current queue.
	Private Sub UpdateHomeTime()
		
		Dim i As Integer
		Dim CurrentPlayer As Integer
		Dim LastPlayer As Integer
		Dim LastPlayerTime As Integer
		Dim NewPlayer As Integer
		Dim CurrentPlaylist() As Boolean
		Dim Total As Object
		
		' If there is no Home Computer selected, if it is not in the wait state or it has
		' not been linked to a folder, then don't bother doing the calculation.
		If Setting(204) = 0 Then
			sbpHomeTime.Text = "No links"
			Exit Sub
		End If
		
		' Find the last Player which is currently playing
		LastPlayerTime = 0
		For i = 0 To Player.GetUpperBound(0)
			' The largest column 7 value over all players becomes the upper limit in the search
			' below.
			If PlayerData(i, 7) > LastPlayerTime Then
				LastPlayerTime = PlayerData(i, 7)
			End If
		Next 
		
		Dim maxPlayerTime As Integer
		maxPlayerTime = LastPlayerTime
		
		' Look for other Players which are playing
		' and also linked. This does not check if these Players
		' have actually started loading the media yet. It just searches
		' for those Players which will after the last current Player.
		NewPlayer = -1
		For i = 0 To Player.GetUpperBound(0)
			If Window.IsPlayerOpen(i) And PlayerData(i, 36) >= 0 Then
				If PlayerData(i, 34) >= 0 Then
					If PlayerData(i, 3) = SoundPlaying Then
						' The limit is strict, so on equal times the lower player index wins. If
						' no player is below the largest column 7 value, NewPlayer stays -1 and
						' "No Player" is shown.
						If PlayerData(i, 40) < maxPlayerTime Then
							NewPlayer = i
							maxPlayerTime = PlayerData(i, 40)
						End If
					End If
				End If
			End If
		Next 
		
		' This is -1 when no playing, linked player was found.
		Setting(206) = NewPlayer
		
		Dim Count As Integer
		
		If NewPlayer >= 0 Then
			' Now that the last Player has been found, find the total queue time
			Total = PlayerData(NewPlayer, 73)
			
			LastPlayer = NewPlayer
			
			ReDim CurrentPlaylist(Playlist.GetUpperBound(0))
			For i = 0 To CurrentPlaylist.GetUpperBound(0)
				CurrentPlaylist(i) = False
			Next 
			
			' Follows the chain in column 36 from NewPlayer until it comes back to NewPlayer. It
			' adds column 7 for every other player and marks each linked playlist on the way.
			Do 
				' Find the CurrentPlayer number
				CurrentPlayer = PlayerData(LastPlayer, 36)
				
				If CurrentPlayer <> NewPlayer Then Total = Total + PlayerData(CurrentPlayer, 7)
				
				' Marking a Boolean per playlist means a playlist linked to several players is
				' counted only once in the sum below. The column 34 value must be a valid Playlist
				' index.
				If PlayerData(CurrentPlayer, 34) >= 0 Then CurrentPlaylist(PlayerData(CurrentPlayer, 34)) = True
				
				' See if there is a Player after this Player
				If CurrentPlayer = NewPlayer Then Exit Do
				' Make the current Player the last Player
				LastPlayer = CurrentPlayer
				' Increase the counter
				Count = Count + 1
				' If it is greater then the number of players then the loop
				' has become infinite
				If Count > Player.GetUpperBound(0) Then
					DebugControl.LogError("UpdateHomeTime loop appeared to be infinite so it was terminated", 1032)
					Exit Do
				End If
			Loop
			
			Setting(205) = Total
			
			Dim totalLeft As Object
			totalLeft = 0
			For i = 0 To CurrentPlaylist.GetUpperBound(0)
				If CurrentPlaylist(i) Then
					totalLeft = totalLeft + PlaylistData(i, 14)
				End If
			Next 
			
			Dim queueDate As Date = Now
			' The values are treated as milliseconds. For example, Total 180000 plus totalLeft
			' 600000 puts the end of queue 13 minutes from now.
			queueDate = queueDate.AddMilliseconds(Total + totalLeft)
			
			If Setting(5) <> 0 Then
				sbpHomeTime.Text = Format(queueDate, "HH:mm:ss") & " (" & NewPlayer + 1 & ")"
			Else
				sbpHomeTime.Text = Format(queueDate, "h:mm:ss tt") & " (" & NewPlayer + 1 & ")"
			End If
			
		Else
			
			sbpHomeTime.Text = "No Player"
			
		End If
		
	End Sub
	
	' This is a highlevel routine run whenever an important event needs to occur
	' where the level is based at a one second interval. Therefore, almost all
	' important control is processed at this routine. Therefore, anything that needs
	' to occur, such as updating the front panel toolbar and running events based on
	' time intervals is done inside this routine.
	Private Sub tmrControl_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrControl.Tick
		
		' If the system is busy loading, then don't bother to do anything
		If ApplicationStarting Then Exit Sub
		
		UpdateDate()
		UpdateTime()
		UpdateCurrentUser()
		UpdateInfoMessage()
		UpdateProcessMessage()
		UpdateApplicationStatus()
		UpdateKeyStatus()
		UpdateDBStatus()
		UpdatePlayerLinkStatus()
		UpdateHomeTime()
		
	End Sub
	
	' Opens the next available Player, seeing if the maximum
	' Number of Players has already been reached.
	Private Sub OpenNextAvailablePlayer()
		Dim i As Integer
		
		If Not User.CheckAccess(12, "open new Player Windows") Then
			Exit Sub
		End If
		
		' The order of checks is user access, then the window limit, then the edition limit. Any
		' failure opens nothing.
		If Window.MaxPlayersReached(True) Then Exit Sub
		
		If Edition.MaxPlayersReached(True) Then Exit Sub
		
		Try
			For i = 0 To Player.GetUpperBound(0)
				' Exit For means at most one Player opens per call, using the lowest closed index.
				If Not Window.IsPlayerOpen(i) Then
					' Update the window defaults
					Window.SetPlayerDefaults(i)
					' Show the window again before changing the WindowState
					' property so that the state is set correctly
					Player(i).Show()
					Player(i).WindowState = FormWindowState.Normal
					KeyControl.ReReserveKeys()
					' The new Player is linked only when Setting(200) is nonzero.
					If Setting(200) <> 0 Then MediaControl.LinkPlayers(True, i)
					Exit For
				End If
			Next i
		Catch ex As Exception
			DebugControl.LogError("Not enough memory to open another Player", 154)
			' i still holds the index being opened when the exception occurred, so that window is
			' hidden again.
			Player(i).Hide()
		End Try
		
	End Sub
	
	' Opens the next available Sample Player, seeing if the maximum
	' Number of Players has already been reached.
	Private Sub OpenNextAvailableSamplePlayer()
		Dim i As Integer
		
		If Not User.CheckAccess(45, "open new Sample Player Windows") Then
			Exit Sub
		End If
		
		If Window.MaxSamplePlayersReached(True) Then Exit Sub
		
		If Edition.MaxSamplePlayersReached(True) Then Exit Sub
		
		Try
			For i = 0 To SamplePlayer.GetUpperBound(0)
				If Not Window.IsSamplePlayerOpen(i) Then
					' Update the window defaults
					Window.SetSamplePlayerDefaults(i)
					' Show the window again before changing the WindowState
					' property so that the state is set correctly
					SamplePlayer(i).Show()
					SamplePlayer(i).WindowState = FormWindowState.Normal
					KeyControl.ReReserveKeys()
					Exit For
				End If
			Next i
		Catch ex As Exception
			DebugControl.LogError("Not enough memory to open another Sample Player", 155)
			SamplePlayer(i).Hide()
		End Try
		
	End Sub
	
	' Opens the next available Playlist, seeing if the maximum
	' Number of Playlists has already been reached.
	Private Sub OpenNextAvailablePlaylist()
		Dim i As Integer
		
		If Not User.CheckAccess(58, "open new Playlist Windows") Then
			Exit Sub
		End If
		
		If Window.MaxPlaylistsReached(True) Then Exit Sub
		
		If Edition.MaxPlaylistsReached(True) Then Exit Sub
		
		Try
			For i = 0 To Playlist.GetUpperBound(0)
				If Not Window.IsPlaylistOpen(i) Then
					' Update the window defaults
					Window.SetPlaylistDefaults(i)
					' Show the window again before changing the WindowState
					' property so that the state is set correctly
					Playlist(i).Show()
					Playlist(i).WindowState = FormWindowState.Normal
					' Players are told only after the Playlist is shown.
					Command.SendToAll("player", "NEWPLAYLISTOPENED", "", -1)
					KeyControl.ReReserveKeys()
					Exit For
				End If
			Next i
		Catch ex As Exception
			DebugControl.LogError("Not enough memory to open another Playlist", 156)
			Playlist(i).Hide()
		End Try
		
	End Sub
	
	' Opens the next available Query, seeing if the maximum
	' Number of Queries has already been reached.
	Private Sub OpenNextAvailableQuery()
		Dim i As Integer
		
		If Not User.CheckAccess(21, "open new Query Windows") Then
			Exit Sub
		End If
		
		If Window.MaxQueriesReached(True) Then Exit Sub
		
		If Edition.MaxQueriesReached(True) Then Exit Sub
		
		Try
			For i = 0 To Query.GetUpperBound(0)
				If Not Window.IsQueryOpen(i) Then
					' Update the window defaults
					Window.SetQueryDefaults(i)
					' Show the window again before changing the WindowState
					' property so that the state is set correctly
					Query(i).Show()
					Query(i).WindowState = FormWindowState.Normal
					KeyControl.ReReserveKeys()
					Exit For
				End If
			Next i
		Catch ex As Exception
			DebugControl.LogError("Not enough memory to open another Query Window", 157)
			Query(i).Hide()
		End Try
		
	End Sub
	
	' Opens the next avaiable Mixer which isnt already open
	Private Sub OpenNextAvailableMixer()
		
		Dim i As Integer
		
		' Check if the user is allowed access
		If Not User.CheckAccess(33, "open new Mixer Windows") Then Exit Sub
		' Check to make sure the maximum number of Mixers wasn't reached
		If Window.MaxMixersReached(True) Then Exit Sub
		' Check if the edition allows more mixers
		If Edition.MaxMixersReached(True) Then Exit Sub
		
		Try
			For i = 0 To Mixer.GetUpperBound(0)
				' Check if the Mixer is already open first
				If Not Window.IsMixerOpen(i) Then
					' Update the window defaults
					Window.SetMixerDefaults(i)
					' Show the window again before changing the WindowState
					' property so that the state is set correctly
					Mixer(i).Show()
					Mixer(i).WindowState = FormWindowState.Normal
					' Update all of the players with the new mixer information
					Command.SendToAll("player", "NEWMIXEROPENED", "", -1)
					KeyControl.ReReserveKeys()
					Exit For
				End If
			Next 
		Catch ex As Exception
			DebugControl.LogError("Not enough memory to open another Mixer Window", 158)
			Mixer(i).Hide()
		End Try
		
	End Sub
	
	' Opens the next avaiable Filter which isnt already open
	Private Sub OpenNextAvailableFilter()
		
		Dim i As Integer
		
		' Check if the user is allowed access
		If Not User.CheckAccess(166, "open new Filter Windows") Then Exit Sub
		' Check to make sure the maximum number of Filters wasn't reached
		If Window.MaxFiltersReached(True) Then Exit Sub
		' Check if the edition allows more Filters
		If Edition.MaxFiltersReached(True) Then Exit Sub
		
		Try
			For i = 0 To Filter.GetUpperBound(0)
				' Check if the Filter is already open first
				If Not Window.IsFilterOpen(i) Then
					' Update the window defaults
					Window.SetFilterDefaults(i)
					' Show the window again before changing the WindowState
					' property so that the state is set correctly
					Filter(i).Show()
					Filter(i).WindowState = FormWindowState.Normal
					KeyControl.ReReserveKeys()
					Exit For
				End If
			Next 
		Catch ex As Exception
			DebugControl.LogError("Not enough memory to open another Filter Window", 159)
			Filter(i).Hide()
		End Try
		
	End Sub
	
	' When the application begins, setup the next available
	' Players, Query window, mixers
	Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Signal that the application will now begin to load
		' By stopping parts of the program to continue before
		' being loaded
		ApplicationStarting = True
		
		' Check if the Player is already running
		CheckIfAlreadyRunning()
		' A result of 0 or more stops loading here. ApplicationStarting then stays True and the
		' control tick does nothing.
		If CheckFolders() >= 0 Then Exit Sub
		' Check if the correct .Net Framework version is loaded
		If Not CheckFramework() Then Exit Sub
		' Setup the initial settings for the application
		lblAppLoad.Text = Application.ProductName & " loading ..."
		prgAppLoad.Value = 0
		prgAppLoad.Maximum = 90
		' Begin loading parts of the application
		LoadingGraphics(True)
		LockControls(False)
		Me.Show()
		Me.BringToFront()
		Progress("Setting keyboard values")
		KeyControl.SetKeyDescriptionArray()
		Progress("Initialising main audio component")
		Dim soundError As Integer
		soundError = Media1.InitSoundSystem(1, 0, 0, 0, 0)
		' A negative result is treated as failure. Loading still carries on after the error is
		' shown.
		If soundError < 0 Then
			ShowError("The audio component failed to start", 270)
		End If
		Progress("Setting application defaults")
		Config.SetDefaults()
		Progress("Loading current configuration")
		' Loaded values overwrite the defaults set just before, so SetDefaults must stay first.
		Config.Load()
		' The activation key is read only when configuration left Setting(17) empty.
		If Len(Setting(17)) = 0 Then
			ActivationKey.Load()
		End If
		Progress("Setting load date and time")
		' This is stamped after Config.Load so the loaded value does not replace it.
		Setting(106) = Now
		Progress("Checking BETA information")
		CheckBETA()
		Progress("Setting Edition information")
		' The edition must be set before FullProductName is shown and before EditionCode is tested
		' below.
		ActivationKey.SetEdition()
		Progress("Setting product name")
		Me.Text = FullProductName
		Progress("Enabling help menu")
		SetHelpMenu()
		Progress("Creating Windows")
		CreateAllWindows()
		Progress("Opening media database")
		CreateAndOpenDatabase()
		Progress("Setting progress bar")
		SetProgressBarPositions()
		Progress("Updating application usage statistics")
		' Increment the counter for number of times the program was loaded
		Setting(1) = Setting(1) + 1
		' If it is a "trial" edition, keep track of the number of times it was loaded
		' using the trial edition
		If EditionCode = 0 Then Setting(207) = Setting(207) + 1
		
		Progress("Configuring Windows")
		SetFormsParent()
		Progress("Updating configuration")
		' Saving here keeps the load counters just incremented.
		Config.Save()
		LoadingGraphics(False)
		' A zero Setting(15) goes through the first-time path, while any other value continues
		' loading directly.
		If Setting(15) = 0 Then
			CheckFirstTimeLoad()
		Else
			ContinueLoad()
		End If
		
	End Sub
	
	''' <summary>
	''' Shows or hides the EULA controls together as one group.
	''' </summary>
	Private Sub EULAGraphics(ByVal VisibleState As Boolean)
		cmdContinue.Visible = VisibleState
		rtbEULA.Visible = VisibleState
		chkEULAAgree.Visible = VisibleState
		cmdReject.Visible = VisibleState
	End Sub
	
	Private Sub ContinueLoad()
		Progress("Setting EULA display")
		EULAGraphics(False)
		
		Progress("Re-showing graphics")
		LoadingGraphics(True)
		Progress("Updating toolbar")
		UpdateToolbar()
		Progress("Setting up display")
		SetUp()
		Progress("Processing welcome greetings")
		DisplayWelcomeGreetings()
		Progress("Processing trial reminders")
		ShowTrialMessages()
		Progress("Processing BETA reminders")
		ShowBETAMessages()
		Progress("Processing update reminders")
		ShowUpdateMessages()
		Progress("Hiding load graphics")
		LoadingGraphics(False)
		' ApplicationStarting is cleared before the timers start, so their first tick already does
		' the full status update.
		ApplicationStarting = False
		tmrControl.Enabled = True
		tmrSecond.Enabled = True
		tmrDisplay.Enabled = True
		If Val(Setting(15)) = 0 Then
			OpenNextAvailablePlayer()
			OpenNextAvailablePlayer()
			OpenNextAvailableMixer()
			OpenNextAvailablePlaylist()
			OpenNextAvailableQuery()
		End If
		
		If Not ActivationKey.IsTrialOver(False) Then LogOn.Show()
		
		Setting(15) = -1
	End Sub
	
	' If the release is more than 60 days old, remind the user to check for updates
	Private Function ShowUpdateMessages()
		' This fires from day 61 after ReleaseDate onward, and is queued once per load.
		If DateDiff("d", ReleaseDate, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) > 60 Then
			If Not ActivationKey.IsTrialOver(False) Then
				Info.QueueMessage("An update is available for " & Me.ProductName & ". Please press Control+F4 to check for updates now", 1031)
			End If
		End If
	End Function
	
End Class
