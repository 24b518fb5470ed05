''' <summary>
''' Turns the two-letter prefixes held in IAOrPre and IADesPre into language names, stores them in
''' IAOr and IADes, and uses those names as audio folder names to play the deboarding announcement
''' from the destination's folder. SetAudioIdioma must run before AudioDesembarque, because the
''' sound path is built from IADes as it stands at call time. Both mapping blocks use the same
''' table, so a change to one language's prefixes must be made in both. The results mix two-letter
''' codes such as ES, FR, DE, IT, PR and EN with Spanish words such as holandes or chino.
''' </summary>
Module AudioIdiomas

    ''' <summary>
    ''' Each chain is tested top to bottom and the first matching branch wins, and any prefix not
    ''' listed, including an empty one, falls through to EN.
    ''' </summary>
    Public Sub SetAudioIdioma()
        If IAOrPre = "LE" Or IAOrPre = "GC" Or IAOrPre = "FG" Or IAOrPre = "MM" Or IAOrPre = "MG" Or IAOrPre = "MH" Or IAOrPre = "MN" Or IAOrPre = "MU" Or IAOrPre = "MD" Or IAOrPre = "TJ" Or IAOrPre = "MR" Or IAOrPre = "MP" Or IAOrPre = "SK" Or IAOrPre = "SV" Or IAOrPre = "SE" Or IAOrPre = "SP" Or IAOrPre = "SL" Or IAOrPre = "SC" Or IAOrPre = "SG" Or IAOrPre = "SU" Or IAOrPre = "SA" Then
            IAOr = "ES"
        ElseIf IAOrPre = "LF" Or IAOrPre = "GM" Or IAOrPre = "DA" Or IAOrPre = "DT" Or IAOrPre = "GQ" Or IAOrPre = "GA" Or IAOrPre = "GO" Or IAOrPre = "SO" Or IAOrPre = "MT" Or IAOrPre = "NT" Then
            IAOr = "FR"
        ElseIf IAOrPre = "ED" Then
            IAOr = "DE"
        ElseIf IAOrPre = "EH" Or IAOrPre = "TN" Then
            IAOr = "holandes"
        ElseIf IAOrPre = "GM" Or IAOrPre = "DA" Or IAOrPre = "DT" Or IAOrPre = "GQ" Or IAOrPre = "HL" Or IAOrPre = "HE" Or IAOrPre = "OE" Or IAOrPre = "OK" Or IAOrPre = "OM" Or IAOrPre = "OO" Or IAOrPre = "OY" Then
            IAOr = "arabe"
        ElseIf IAOrPre = "LB" Then
            IAOr = "bulgaro"
        ElseIf IAOrPre = "LK" Then
            IAOr = "checo"
        ElseIf IAOrPre = "ZY" Or IAOrPre = "ZB" Or IAOrPre = "ZL" Or IAOrPre = "ZS" Or IAOrPre = "ZH" Or IAOrPre = "ZU" Or IAOrPre = "ZG" Or IAOrPre = "ZP" Or IAOrPre = "ZJ" Or IAOrPre = "RC" Or IAOrPre = "VH" Then
            IAOr = "chino"
        ElseIf IAOrPre = "EK" Then
            IAOr = "danes"
        ElseIf IAOrPre = "EF" Then
            IAOr = "finlandes"
        ElseIf IAOrPre = "LG" Then
            IAOr = "griego"
        ElseIf IAOrPre = "LL" Then
            IAOr = "hebreo"
        ElseIf IAOrPre = "LH" Then
            IAOr = "hungaro"
        ElseIf IAOrPre = "VA" Or IAOrPre = "VE" Then
            IAOr = "indi"
        ElseIf IAOrPre = "LI" Then
            IAOr = "IT"
        ElseIf IAOrPre = "RJ" Then
            IAOr = "japones"
        ElseIf IAOrPre = "EN" Then
            IAOr = "noruego"
        ElseIf IAOrPre = "EP" Then
            IAOr = "polaco"
        ElseIf IAOrPre = "LP" Or IAOrPre = "SB" Then
            IAOr = "PR"
        ElseIf IAOrPre = "ES" Then
            IAOr = "sueco"
        Else
            IAOr = "EN"
        End If
        ' The same table is applied to the destination prefix, and only IADes decides which folder
        ' AudioDesembarque reads.
        If IADesPre = "LE" Or IADesPre = "GC" Or IADesPre = "FG" Or IADesPre = "MM" Or IADesPre = "MG" Or IADesPre = "MH" Or IADesPre = "MN" Or IADesPre = "MU" Or IADesPre = "MD" Or IADesPre = "TJ" Or IADesPre = "MR" Or IADesPre = "MP" Or IADesPre = "SK" Or IADesPre = "SV" Or IADesPre = "SE" Or IADesPre = "SP" Or IADesPre = "SL" Or IADesPre = "SC" Or IADesPre = "SG" Or IADesPre = "SU" Or IADesPre = "SA" Then
            IADes = "ES"
        ElseIf IADesPre = "LF" Or IADesPre = "GM" Or IADesPre = "DA" Or IADesPre = "DT" Or IADesPre = "GQ" Or IADesPre = "GA" Or IADesPre = "GO" Or IADesPre = "SO" Or IADesPre = "MT" Or IADesPre = "NT" Then
            IADes = "FR"
        ElseIf IADesPre = "ED" Then
            IADes = "DE"
        ElseIf IADesPre = "EH" Or IADesPre = "TN" Then
            IADes = "holandes"
        ElseIf IADesPre = "GM" Or IADesPre = "DA" Or IADesPre = "DT" Or IADesPre = "GQ" Or IADesPre = "HL" Or IADesPre = "HE" Or IADesPre = "OE" Or IADesPre = "OK" Or IADesPre = "OM" Or IADesPre = "OO" Or IADesPre = "OY" Then
            IADes = "arabe"
        ElseIf IADesPre = "LB" Then
            IADes = "bulgaro"
        ElseIf IADesPre = "LK" Then
            IADes = "checo"
        ElseIf IADesPre = "ZY" Or IADesPre = "ZB" Or IADesPre = "ZL" Or IADesPre = "ZS" Or IADesPre = "ZH" Or IADesPre = "ZU" Or IADesPre = "ZG" Or IADesPre = "ZP" Or IADesPre = "ZJ" Or IADesPre = "RC" Or IADesPre = "VH" Then
            IADes = "chino"
        ElseIf IADesPre = "EK" Then
            IADes = "danes"
        ElseIf IADesPre = "EF" Then
            IADes = "finlandes"
        ElseIf IADesPre = "LG" Then
            IADes = "griego"
        ElseIf IADesPre = "LL" Then
            IADes = "hebreo"
        ElseIf IADesPre = "LH" Then
            IADes = "hungaro"
        ElseIf IADesPre = "VA" Or IADesPre = "VE" Then
            IADes = "indi"
        ElseIf IADesPre = "LI" Then
            IADes = "IT"
        ElseIf IADesPre = "RJ" Then
            IADes = "japones"
        ElseIf IADesPre = "EN" Then
            IADes = "noruego"
        ElseIf IADesPre = "EP" Then
            IADes = "polaco"
        ElseIf IADesPre = "LP" Or IADesPre = "SB" Then
            IADes = "PR"
        ElseIf IADesPre = "ES" Then
            IADes = "sueco"
        Else
            IADes = "EN"
        End If
    End Sub

    ''' <summary>
    ''' Plays, in the background, the deboarding announcement in the destination's language.
    ''' </summary>
    Public Sub AudioDesembarque()
        ' CarpetaEjecucion is joined without a separator, so it must end in one; for example,
        ' IADesPre LI yields IADes IT and the file audio\IT\desembarque.wav under it. Background
        ' mode returns at once while the sound plays.
        My.Computer.Audio.Play(CarpetaEjecucion & "audio\" & IADes & "\desembarque.wav", AudioPlayMode.Background)
    End Sub


End Module
