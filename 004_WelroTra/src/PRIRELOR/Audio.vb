' Keeps one SoundPlayer per call type, loaded from WAV files under Paths.Audio, and chooses which
' to play by matching keywords in a task string. Load_Audio must run first, because Play_Sound and
' Play_Alert do nothing until it sets Audio_Active. Play_Sound is also silenced by
' My_Settings.Disable_Sound, while Play_Alert, which the alert loop calls repeatedly, ignores that
' setting.
Imports System.IO
Imports System.Media
Imports WelroTra.PRIRELOR.Loggingx
Namespace PRIRELOR
Public Class Audio

	Private Const FILE_TAG As String = "Audio"
	''' <summary>
	''' Set only when Load_Audio finishes without an exception; if a player constructor throws, it
	''' stays False and all playback is off.
	''' </summary>
	Private Shared Audio_Active As Boolean = False
	Private Shared CDU_player, TC_player, EDU_player, JS_player, LP, Gas_player As SoundPlayer
    Private Shared LS_Res_player, LS_Auto_player, LS_Bus_player, Bat_player, Air_player, Trunk_player As SoundPlayer
    Private Shared Message_player, Alert_player As SoundPlayer

#Region "Audio"
    Friend Shared Sub Load_Audio()
        Try
			' A missing file is skipped and leaves that player as Nothing; only construction
			' errors reach the Catch.
			If File.Exists(Paths.Audio & "new_cdu.wav") Then CDU_player = New SoundPlayer(Paths.Audio & "new_cdu.wav")
			If File.Exists(Paths.Audio & "new_tire.wav") Then TC_player = New SoundPlayer(Paths.Audio & "new_tire.wav")
			If File.Exists(Paths.Audio & "new_edu.wav") Then EDU_player = New SoundPlayer(Paths.Audio & "new_edu.wav")
			If File.Exists(Paths.Audio & "new_gas.wav") Then Gas_player = New SoundPlayer(Paths.Audio & "new_gas.wav")
			If File.Exists(Paths.Audio & "new_js.wav") Then JS_player = New SoundPlayer(Paths.Audio & "new_js.wav")
			If File.Exists(Paths.Audio & "new_lp.wav") Then LP = New SoundPlayer(Paths.Audio & "new_lp.wav")
            If File.Exists(Paths.Audio & "new_ls_bus.wav") Then LS_Bus_player = New SoundPlayer(Paths.Audio & "new_ls_bus.wav")
            If File.Exists(Paths.Audio & "new_ls_auto.wav") Then LS_Auto_player = New SoundPlayer(Paths.Audio & "new_ls_auto.wav")
            If File.Exists(Paths.Audio & "new_ls_res.wav") Then LS_Res_player = New SoundPlayer(Paths.Audio & "new_ls_res.wav")
            If File.Exists(Paths.Audio & "new_bat.wav") Then Bat_player = New SoundPlayer(Paths.Audio & "new_bat.wav")
            If File.Exists(Paths.Audio & "new_air.wav") Then Air_player = New SoundPlayer(Paths.Audio & "new_air.wav")
            If File.Exists(Paths.Audio & "new_trunk.wav") Then Trunk_player = New SoundPlayer(Paths.Audio & "new_trunk.wav")
            If File.Exists(Paths.Audio & "new_msg.wav") Then Message_player = New SoundPlayer(Paths.Audio & "new_msg.wav")
            If File.Exists(Paths.Audio & "warning.wav") Then Alert_player = New SoundPlayer(Paths.Audio & "warning.wav")
            Audio_Active = True

        Catch ex As Exception
            Logger.Record(ex, "Load_Audio", FILE_TAG, True)
        End Try
    End Sub
    Friend Shared Sub Play_Sound(sTask As String)
        If Not Audio_Active Then Exit Sub
        If My_Settings.Disable_Sound Then Exit Sub
        Try
            ' The first match wins, so a task containing both EDU and CDU plays the EDU sound.
            ' EDU, CDU, JS and JUMP are matched case-sensitively, while PICK, GAS and TIRE are
            ' matched on the upper-cased task.
            If sTask.Contains("EDU") Then
                EDU_player.Play()
            ElseIf sTask.Contains("CDU") Then
                CDU_player.Play()
            ElseIf sTask.Contains("JS") Or sTask.Contains("JUMP") Then
                JS_player.Play()
            ElseIf sTask.ToUpper.Contains("PICK") Then
                LP.Play()
            ElseIf sTask.ToUpper.Contains("GAS") Then
                Gas_player.Play()
            ElseIf sTask.ToUpper.Contains("TIRE") Then
                TC_player.Play()
            Else
                ' The remaining kinds are tried in turn, each skipped if its file was missing, and
                ' the first match plays and exits. For example, "BAT.RES.LS" plays LS_Res_player
                ' rather than Bat_player, because the locksmith checks come first.
                If Not LS_Bus_player Is Nothing Then
                    If sTask.ToUpper.Contains("BUS.LS") Then
                        LS_Bus_player.Play()
                        Exit Sub
                    End If
                End If
                If Not LS_Auto_player Is Nothing Then
                    If sTask.ToUpper.Contains("AUTO.LS") Then
                        LS_Auto_player.Play()
                        Exit Sub
                    End If
                End If
                If Not LS_Res_player Is Nothing Then
                    If sTask.ToUpper.Contains("RES.LS") Then
                        LS_Res_player.Play()
                        Exit Sub
                    End If
                End If

                If Not Bat_player Is Nothing Then
                    If sTask.ToUpper.Contains("BAT") Then
                        Bat_player.Play()
                        Exit Sub
                    End If
                End If
                If Not Air_player Is Nothing Then
                    If sTask.ToUpper.Contains("AIR") Then
                        Air_player.Play()
                        Exit Sub
                    End If
                End If
                If Not Trunk_player Is Nothing Then
                    If sTask.ToUpper.Contains("TRUNK") Then
                        Trunk_player.Play()
                        Exit Sub
                    End If
                End If
                ' A task that matches no keyword plays nothing.
                If Not Message_player Is Nothing Then
                    If sTask.ToUpper.Contains("MSG") Then
                        Message_player.Play()
                        Exit Sub
                    End If
                End If

            End If
        Catch ex As Exception
            Logger.Record(ex, "Play_Sound", FILE_TAG, True)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike Play_Sound, this ignores Disable_Sound, and it plays warning.wav only if that file
    ''' was found at load.
    ''' </summary>
    Friend Shared Sub Play_Alert()
        If Not Audio_Active Then Exit Sub
        Try
            If Not Alert_player Is Nothing Then Alert_player.Play()
        Catch ex As Exception
            Logger.Record(ex, "Play_Alert", FILE_TAG, True)
        End Try
    End Sub


#End Region

End Class
End Namespace
