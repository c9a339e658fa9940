' Classe di gestione dei file .ini
Public Class clsINI
#Region "Nuovo"

    ''' <summary>
    ''' Returns the key names of the first section whose name equals SectionName, in file order and
    ''' with duplicates kept. A missing file or section gives an empty array.
    ''' </summary>
    Public Shared Function INIRead(ByVal INIPath As String, ByVal SectionName As String) As String()
        Dim ris() As String = New String() {}
        Try
            Dim INIContents As String() = IO.File.ReadAllLines(INIPath)
            Dim i As Integer
            Dim trovata As Boolean = False
            For i = 0 To INIContents.Length - 1
                Dim Cnt As String = INIContents(i).Trim
                Dim posc As Integer = Cnt.IndexOf(";")
                ' Everything from the first ';' onward is dropped, so a ';' inside a value also
                ' cuts the line.
                If posc <> -1 Then Cnt = Cnt.Substring(0, posc)
                If Cnt.StartsWith("[") Then
                    If getSezione(Cnt) = SectionName Then
                        trovata = True
                        Exit For
                    End If
                End If
            Next
            ' After Exit For, i holds the header's index, so the scan starts on the next line. If
            ' no header matched, i ends past the last line and nothing is read.
            For j = i + 1 To INIContents.Length - 1
                If trovata Then
                    Dim Cnt As String = INIContents(j).Trim
                    ' Elimino i commenti (iniziano con ;)
                    Dim posc As Integer = Cnt.IndexOf(";")
                    If posc <> -1 Then Cnt = Cnt.Substring(0, posc)
                    If Cnt.StartsWith("[") Then
                        ' The next header ends the section.
                        Return ris
                    End If
                    If Cnt.IndexOf("=") <> -1 Then
                        Dim kn As String = getKey(Cnt)
                        ' Aggiungo l'elemento
                        ReDim Preserve ris(ris.Length)
                        ris(ris.Length - 1) = kn
                    End If
                End If
            Next
            Return ris
        Catch ex As Exception
            Return ris
        End Try
    End Function

    ''' <summary>
    ''' Returns the trimmed value of the first KeyName line inside any section named SectionName. It
    ''' returns DefaultValue when no such key exists, when the file can't be read, or when parsing
    ''' throws, for example on a header missing ']'.
    ''' </summary>
    Public Shared Function INIRead(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal DefaultValue As String) As String
        Try
            Dim INIContents As String() = IO.File.ReadAllLines(INIPath)
            Dim i As Integer
            Dim dentroLaSezione As Boolean = False
            For i = 0 To INIContents.Length - 1
                Dim Cnt As String = INIContents(i).Trim
                ' Elimino i commenti (iniziano con ;)
                Dim posc As Integer = Cnt.IndexOf(";")
                If posc <> -1 Then Cnt = Cnt.Substring(0, posc)
                If Cnt.StartsWith("[") Then
                    ' Sono entrato in una sezione. Controllo se è quella giusta
                    If getSezione(Cnt) = SectionName Then dentroLaSezione = True Else dentroLaSezione = False
                ElseIf dentroLaSezione Then
                    If Cnt.IndexOf("=") <> -1 Then
                        If getKey(Cnt) = KeyName Then
                            ' Valore trovato
                            Return getValue(Cnt)
                        End If
                    End If
                End If
            Next
            ' Valore non trovato. Ritorno il valore
            ' predefinito.
            Return DefaultValue
        Catch ex As Exception
            Return DefaultValue
        End Try
    End Function

    ''' <summary>
    ''' Sets KeyName in the first section named SectionName and rewrites the whole file. It replaces
    ''' the key's line if present, otherwise inserts it before the next header or appends it. Any
    ''' exception is swallowed, so the caller gets no sign of failure.
    ''' </summary>
    Public Shared Sub INIWrite(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal TheValue As String)
        Try
            ' A new file gets just the section header and the key line.
            If Not IO.File.Exists(INIPath) Then
                ' Scrivo un nuovo file
                Dim ff(1) As String
                ff(0) = "[" & SectionName & "]"
                ff(1) = KeyName & "=" & TheValue
                IO.File.WriteAllLines(INIPath, ff)
            Else
                Dim INIContents As String() = IO.File.ReadAllLines(INIPath)
                Dim i As Integer
                Dim dentroLaSezione As Boolean = False
                For i = 0 To INIContents.Length - 1
                    Dim Cnt As String = INIContents(i).Trim

                    ' Elimino i commenti (iniziano con ;)
                    Dim posc As Integer = Cnt.IndexOf(";")
                    If posc <> -1 Then Cnt = Cnt.Substring(0, posc)

                    If Cnt.StartsWith("[") Then
                        ' Sono entrato in una sezione. Controllo se è quella giusta
                        If getSezione(Cnt) = SectionName Then
                            dentroLaSezione = True
                            ' Exit For keeps i on the header, so the key search below starts right
                            ' after it.
                            Exit For
                        End If
                    End If
                Next
                If dentroLaSezione Then
                    For j = i + 1 To INIContents.Length - 1
                        Dim Cnt As String = INIContents(j).Trim

                        ' Elimino i commenti (iniziano con ;)
                        Dim posc As Integer = Cnt.IndexOf(";")
                        If posc <> -1 Then Cnt = Cnt.Substring(0, posc)

                        If Cnt.StartsWith("[") Then
                            ' Insertion before the next header: for [A], x=1, [B] and key y, j is
                            ' 2, the array grows to four, [B] shifts to index 3 and the y= line
                            ' lands at index 2.
                            ReDim Preserve INIContents(INIContents.Length)
                            For k = INIContents.Length - 1 To j + 1 Step -1
                                INIContents(k) = INIContents(k - 1)
                            Next
                            INIContents(j) = KeyName & "=" & TheValue
                            IO.File.WriteAllLines(INIPath, INIContents)
                            Exit Sub
                        ElseIf Cnt.IndexOf("=") <> -1 Then
                            If getKey(Cnt) = KeyName Then
                                ' The whole line is replaced, so a trailing ';' comment on it is
                                ' lost.
                                INIContents(j) = KeyName & "=" & TheValue
                                IO.File.WriteAllLines(INIPath, INIContents)
                                Exit Sub
                            End If
                        End If
                    Next
                End If

                ' The section runs to the end of the file, so the key is appended as the last
                ' line.
                If dentroLaSezione Then
                    ReDim Preserve INIContents(INIContents.Length)
                    INIContents(INIContents.Length - 1) = KeyName & "=" & TheValue
                Else
                    ' Aggiungo sia la sezione che la key
                    ReDim Preserve INIContents(INIContents.Length + 1)
                    INIContents(INIContents.Length - 2) = "[" & SectionName & "]"
                    INIContents(INIContents.Length - 1) = KeyName & "=" & TheValue
                End If
                ' Scrivo sul file
                IO.File.WriteAllLines(INIPath, INIContents)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text between the first '[' and the first ']'. With no ']', Substring gets a
    ''' negative length and throws.
    ''' </summary>
    Private Shared Function getSezione(ByVal s As String) As String
        Dim posa As Integer = s.IndexOf("[")
        Dim posc As Integer = s.IndexOf("]")
        Return s.Substring(posa + 1, posc - posa - 1)
    End Function

    ''' <summary>
    ''' The key is the trimmed text before the first '=', so in "a = b=c" the key is "a".
    ''' </summary>
    Private Shared Function getKey(ByVal s As String) As String
        Dim pose As Integer = s.IndexOf("=")
        Return s.Substring(0, pose).Trim
    End Function

    ''' <summary>
    ''' The value is the trimmed text after the first '=', so "a = b=c" gives "b=c".
    ''' </summary>
    Private Shared Function getValue(ByVal s As String) As String
        Dim pose As Integer = s.IndexOf("=")
        Return s.Substring(pose + 1).Trim
    End Function
#End Region

#Region "Vecchio"

    ''' <summary>
    ''' Older Italian-named entry points that only forward to INIWrite and the two INIRead
    ''' overloads.
    ''' </summary>
    Shared Sub INI_SCRIVI(ByVal pstrFile As String, ByVal pstrSezione As String, ByVal pstrChiave As String, ByVal pstrValore As String)
        INIWrite(pstrFile, pstrSezione, pstrChiave, pstrValore)
    End Sub

    Shared Function INI_LEGGI(ByVal pstrFile As String, ByVal pstrSezione As String, ByVal pstrChiave As String, ByVal pstrDefault As String) As String
        Return INIRead(pstrFile, pstrSezione, pstrChiave, pstrDefault)
    End Function

    Shared Function INI_LEGGI(ByVal pstrFile As String, ByVal pstrSezione As String) As String()
        Return INIRead(pstrFile, pstrSezione)
    End Function
#End Region
    End Class
