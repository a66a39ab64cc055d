Module ModuloMain


    Public VersioneDemo As Boolean

    Public Declare Function Shellexecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpsOp As String, ByVal lpszFile As String, ByVal lpszParams As String, ByVal LpszDir As String, ByVal FsShowCmd As Integer) As Integer
	Public Declare Function GetDesktopWindow Lib "user32" () As Integer
	Public Const SW_SHOWNORMAL As Integer = 1
	Public Const SE_ERR_NOASSOC As Integer = 31

	Public Const Nsezioni As Short = 300

	Public Const strati As Short = 6 'se modificato, modifiicare frmDatiCalcolo per aggiungere odd immagini

	'variabili generali di sezione
	Public CS As Single 'coefficiente sismica

	''' <summary>
	''' Section arrays hold Nsezioni + 1 values, indexes 0 to 300; g, Fi, c and qq below hold one
	''' fewer, 0 to 299.
	''' </summary>
	Public X(Nsezioni) As Single
	Public za(Nsezioni) As Single
	Public zb(Nsezioni) As Single
	Public zu(Nsezioni) As Single

	Public NomeFileInput As String

	Public Nuova As Boolean 'creazione di nuovi lavori
	Public FaseCalcoloOK As Boolean 'se il calcolo è stato fatto

	'variabili frmStratigrafia
	Public UltimoStrato As Short
	Public descrizione As String
	Public g(Nsezioni - 1) As Single
	Public Fi(Nsezioni - 1) As Single
	Public c(Nsezioni - 1) As Single
	Public qq(Nsezioni - 1) As Single
	Public zs1(Nsezioni) As Single
	Public zs2(Nsezioni) As Single
	Public zs3(Nsezioni) As Single
	Public zs4(Nsezioni) As Single
	Public zs5(Nsezioni) As Single
	Public zs6(Nsezioni) As Single

	'variabili freDatiCalcolo
	Public superficie As Short
	Public metodo As Short

	Public zona_sismica As Short
	Public ag As Single
	Public categoria_suolo As String
	Public S As Single
	Public St As Single
	Public cc As Single
	Public Am As Single
	Public Ac As Single
	Public Kh As Single
	Public Kv As Single
	Public Gamm As Single
	Public Gammr As Single
	Public Fo As Single

	''' <summary>
	''' Standard gravity in metres per second squared.
	''' </summary>
	Public Const AccGrav As Single = 9.81

	'variabili freCoodInclinazione
	Public n As Short
	Public MX As Single
	Public MZ As Single
	Public lp As Single
	Public dl As Single

	Public l1 As Single
	Public l2 As Single

	'variabili freVerticeSinistro
	Public PSrif As Single
	Public AArif As Single
	Public CErif As Single

	'variabili primante
	Public sviluppoL As Single

	'variabili CreMultistrato
	Public psp(strati) As Single
	Public aa(strati) As Single
	Public coes(strati) As Single

	Public datiGenerali(5) As String

	''' <summary>
	''' Returns the key code to keep the keystroke or 0 to reject it.
	''' </summary>
	Public Function FiltroNumeriDecimali(ByRef KeyAscii As Short) As Short
    Dim Printable As Boolean

    '  se il tasto digitato non è un carattere preleva il keycode
    If KeyAscii = 0 Then
      FiltroNumeriDecimali = 0
      Exit Function
    End If

    ' 8 is Backspace and 9 is Tab, let through so editing and focus moves still work.
    If KeyAscii = 9 Or KeyAscii = 8 Then Printable = True

    ' controllo del tasto, se è numerico '
    If Not Printable Then
      ' Like "#" matches exactly one digit, 0 to 9.
      If Chr(KeyAscii) Like "#" Then
        Printable = True
      End If
    End If

    ' se il separatore decimale non è il punto
    If Not Printable Then
      If Chr(KeyAscii) = "," Then
        Printable = True
      End If
    End If

    ' se il separatore decimale è il punto
    If Not Printable Then
      ' The dot is rewritten to a comma both in the ByRef argument and in the result, so either
      ' key yields a comma. Only the single key is checked, so a second separator is not refused.
      If Chr(KeyAscii) = "." Then
        KeyAscii = Asc(",")
        Printable = True
      End If
    End If

    ' ritorna il valore ricevuto oppure 0 se è un carattere non previsto '
    If Printable Then
      FiltroNumeriDecimali = KeyAscii
    Else
      FiltroNumeriDecimali = 0
    End If

  End Function

  ''' <summary>
  ''' Accepts digits, Backspace and Tab only; sign and separators return 0.
  ''' </summary>
  Function FiltroNumeriInteri(ByRef KeyAscii As Short) As Short

    Dim Printable As Boolean

    '  se il tasto digitato non è un carattere preleva il keycode
    If KeyAscii = 0 Then
      FiltroNumeriInteri = 0
      Exit Function
    End If

    If KeyAscii = 9 Or KeyAscii = 8 Then Printable = True

    ' controllo del tasto, se è numerico '
    If Not Printable Then
      If Chr(KeyAscii) Like "#" Then
        Printable = True
      End If
    End If

    ' ritorna il valore ricevuto oppure 0 se è un carattere non previsto '
    If Printable Then
      FiltroNumeriInteri = KeyAscii
    Else
      FiltroNumeriInteri = 0
    End If

  End Function

  Function FiltroNumeriInteriConSegno(ByRef KeyAscii As Short) As Short

    Dim Printable As Boolean

    '  se il tasto digitato non è un carattere preleva il keycode
    If KeyAscii = 0 Then
      FiltroNumeriInteriConSegno = 0
      Exit Function
    End If

    If KeyAscii = 9 Or KeyAscii = 8 Then Printable = True

    ' controllo del tasto, se è numerico '
    If Not Printable Then
      If Chr(KeyAscii) Like "#" Then
        Printable = True
      End If
    End If

    '  se il tasto digitato è il segno "-"
    If Not Printable Then
      ' The minus passes at any position and any number of times, since only the single key is
      ' checked.
      If Chr(KeyAscii) = "-" Then
        Printable = True
      End If
    End If

    ' ritorna il valore ricevuto oppure 0 se è un carattere non previsto '
    If Printable Then
      FiltroNumeriInteriConSegno = KeyAscii
    Else
      FiltroNumeriInteriConSegno = 0
    End If

  End Function

End Module
