' Builds words from a set of typed letters by scanning a plain-text dictionary, slovnik.txt, that
' sits beside the executable with one word per line. Search reads the file line by line and lists
' each word whose letters can all be taken from the input without reusing any letter. Adding or
' deleting a word reads the whole file into an array and then writes it back in full. Form1_Load
' makes sure the file exists before any handler opens it by that same path, and Timer1 clears the
' coloured feedback that adding or deleting leaves on TextBox2.
Imports System.Diagnostics.Process
Imports System.IO.File
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Pismena is the per-word working copy of the input letters; matching overwrites each used
    ''' letter.
    ''' </summary>
    Dim Pismena As String
    Dim Slovo As String
    ''' <summary>
    ''' SouhlasnychPismen counts the matched letters of the word being tested; it is reset for each
    ''' line.
    ''' </summary>
    Dim SouhlasnychPismen As Integer
    ''' <summary>
    ''' PocetSlovVeSlovniku is shared by the count, add and delete handlers, and each of them resets
    ''' it before reading the file.
    ''' </summary>
    Dim PocetSlovVeSlovniku As Integer
    Dim NalezenoSlov As Integer

    ''' <summary>
    ''' Shows a wait cursor and disables the inputs for the whole synchronous search, then restores
    ''' them.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Cursor = Cursors.WaitCursor
        ' The search compares characters exactly, so the input is lowercased first; dictionary
        ' lines are compared as stored. Changing the text here also raises TextBox1_TextChanged.
        TextBox1.Text = TextBox1.Text.ToLower
        TextBox1.Text = TextBox1.Text.Trim
        NalezenoSlov = 0
        Button1.Text = "HLEDÁM SLOVA..."
        TextBox1.Enabled = False
        TextBox2.Enabled = False
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        ListBox1.Items.Clear()
        HledaniSlov()
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        Button1.Enabled = True
        ' Button2 and Button3 follow the same rule as TextBox2_TextChanged: they are enabled only
        ' while TextBox2 holds text.
        If TextBox2.Text.Length > 0 Then
            Button2.Enabled = True
            Button3.Enabled = True
        Else
            Button2.Enabled = False
            Button3.Enabled = False
        End If
        Button1.Text = "Najít slova"
        Cursor = Cursors.Default
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        TextBox1.Text = TextBox1.Text.Trim
        ' Searching needs at least two characters after trimming.
        If TextBox1.Text.Length < 2 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Tests every dictionary line against the letters in TextBox1. Each letter of the word takes
    ''' the first unused equal letter of the input. For example, the input "aab" accepts "aba"
    ''' (Pismena becomes "%ab", then "%a%", then "%%%", giving 3 matches for 3 letters) but rejects
    ''' "bb" (only 1 of 2 letters matches).
    ''' </summary>
    Private Sub HledaniSlov()
        Dim sr As StreamReader
        sr = New StreamReader(My.Application.Info.DirectoryPath & "\slovnik.txt")
        While Not sr.EndOfStream
            SouhlasnychPismen = 0
            Slovo = sr.ReadLine
            ' Pismena is rebuilt from the input for each line because the matching loop consumes
            ' letters.
            Pismena = TextBox1.Text
            ' A word longer than the input cannot be built, so it is skipped without matching.
            If Slovo.Length <= Pismena.Length Then
                For i = 0 To Slovo.Length - 1
                    For p = 0 To Pismena.Length - 1
                        If Slovo(i) = Pismena(p) Then
                            SouhlasnychPismen = SouhlasnychPismen + 1
                            ' Replacing the used letter with % keeps it from matching a later
                            ' letter of the same word; the length stays the same, so the loop
                            ' bounds still hold.
                            Pismena = Pismena.Substring(0, p) & "%" & Pismena.Substring(p + 1)
                            ' Setting p to the last index lets Next step past the bound, so the
                            ' inner loop ends after the first match.
                            p = Pismena.Length - 1
                        End If
                    Next
                Next
                ' Every letter found a partner exactly when the count equals the word length; an
                ' empty line has length 0 and also passes.
                If SouhlasnychPismen = Slovo.Length Then
                    ListBox1.Items.Add(Slovo)
                End If
            End If
        End While
        ' The total is taken from the list, since each accepted word is added to it once.
        Label3.Text = "Nalezeno " & ListBox1.Items.Count.ToString & " slov"
        sr.Close()
    End Sub

    ''' <summary>
    ''' The help links only show fixed information boxes and change no state.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        MsgBox("Zde se zadávají znaky, ze kterých se má složit výsledné slovo" & System.Environment.NewLine & "Můžete zadat maximálně 15 znaků", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MsgBox("Tento program slouží k sestavení slov z předem daných znaků" & System.Environment.NewLine & "Nejdříve se zadají písmena ze kterých se má slovo skládat a stiskne se tlačítko ""Najít slova""" & System.Environment.NewLine & "Program poté vybere ze slovníku (viz. K čemu slouží slovník) vhodná slova", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MsgBox("Tento program obsahuje slovník, který obsahuje všechna slova které se mohou sestavit z předem definovaných znaků." & System.Environment.NewLine & "Pokud je slovo ve slovníku a lze ho sestavit z předem definovaných znaků zobrazí se v nabídce vhodných slov" & System.Environment.NewLine & "Do slovníku si lze přidávat vlastní slova, lze je také mazat", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        MsgBox("Přidání slova se provede zadáním slova do kolonky ""Slovo"" a kliknutím na tlačítko ""Přidat slovo""", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        MsgBox("Odstranění slova se provede zadáním slova do kolonky ""Slovo"" a kliknutím na tlačítko ""Odstranit slovo""", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim sr As StreamReader
        sr = New StreamReader(My.Application.Info.DirectoryPath & "\slovnik.txt")
        ' Counts every line, blank ones included.
        PocetSlovVeSlovniku = 0
        While Not sr.EndOfStream
            sr.ReadLine()
            PocetSlovVeSlovniku = PocetSlovVeSlovniku + 1
        End While
        sr.Close()
        MsgBox("Nyní je ve slovníku: " & PocetSlovVeSlovniku & " slov", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' Adds the trimmed, lowercased TextBox2 word unless an identical trimmed line already exists.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The whole dictionary is read into memory, trimmed line by line, because the file is
        ' rewritten from this array. It starts with 262145 slots and doubles when full.
        Dim Slova(2 ^ 18) As String
        Dim sr As StreamReader
        Dim sw As StreamWriter
        PocetSlovVeSlovniku = 0
        sr = New StreamReader(My.Application.Info.DirectoryPath & "\slovnik.txt")
        While Not sr.EndOfStream
            ' Example: when the count reaches 262145, it exceeds the upper bound 262144, and the
            ' array grows to an upper bound of 524290.
            If PocetSlovVeSlovniku > UBound(Slova) Then ReDim Preserve Slova(2 * PocetSlovVeSlovniku)
            Slova(PocetSlovVeSlovniku) = sr.ReadLine.Trim
            PocetSlovVeSlovniku = PocetSlovVeSlovniku + 1
        End While
        sr.Close()
        For i = 0 To PocetSlovVeSlovniku - 1
            ' The check compares against trimmed lines, so stored lines with extra spaces still
            ' count as duplicates.
            If Slova(i) = TextBox2.Text.Trim.ToLower Then
                TextBox2.Text = ""
                Timer1.Enabled = True
                Label1.Text = "Slovo (už je ve slovníku):"
                TextBox2.BackColor = Color.NavajoWhite
                ' Jumping to Konec skips the rewrite, so the file keeps its previous content.
                GoTo Konec
            End If
        Next
        ' A StreamWriter opened on the path truncates the file, so the array has to hold every
        ' line before this point.
        sw = New StreamWriter(My.Application.Info.DirectoryPath & "\slovnik.txt")
        For i = 0 To PocetSlovVeSlovniku - 1
            sw.WriteLine(Slova(i))
        Next
        ' The new word is appended at the end, and the rewrite also stores every older line
        ' trimmed.
        sw.WriteLine(TextBox2.Text.Trim.ToLower)
        sw.Close()
        TextBox2.Text = ""
        Timer1.Enabled = True
        Label1.Text = "Slovo (uloženo):"
        TextBox2.BackColor = Color.GreenYellow
Konec:
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Text.Length > 0 Then
            Button2.Enabled = True
            Button3.Enabled = True
        Else
            Button2.Enabled = False
            Button3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Button2 and Button3 enable this timer after setting a status label and colour; the first
    ''' tick restores both and stops the timer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = "Slovo:"
        TextBox2.BackColor = Color.White
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes the TextBox2 word by rewriting the file without it. Kontrola records whether at
    ''' least one line matched.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Slova(2 ^ 18) As String
        Dim sr As StreamReader
        Dim sw As StreamWriter
        Dim Kontrola As Boolean
        PocetSlovVeSlovniku = 0
        Kontrola = False
        sr = New StreamReader(My.Application.Info.DirectoryPath & "\slovnik.txt")
        While Not sr.EndOfStream
            If PocetSlovVeSlovniku > UBound(Slova) Then ReDim Preserve Slova(2 * PocetSlovVeSlovniku)
            Slova(PocetSlovVeSlovniku) = sr.ReadLine.Trim
            PocetSlovVeSlovniku = PocetSlovVeSlovniku + 1
        End While
        sr.Close()
        sw = New StreamWriter(My.Application.Info.DirectoryPath & "\slovnik.txt")
        For i = 0 To PocetSlovVeSlovniku - 1
            ' Every matching line is dropped, so duplicates are all removed at once.
            If Slova(i) <> TextBox2.Text.Trim.ToLower Then
                sw.WriteLine(Slova(i))
            Else
                Kontrola = True
            End If
        Next
        sw.Close()
        ' The file is rewritten even when nothing matched. On a miss the text stays in TextBox2 so
        ' it can be corrected.
        Timer1.Enabled = True
        If Kontrola Then
            Label1.Text = "Slovo (smazáno):"
            TextBox2.BackColor = Color.GreenYellow
            TextBox2.Text = ""
        Else
            Label1.Text = "Slovo (nenalezeno):"
            TextBox2.BackColor = Color.NavajoWhite
        End If

    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        ' Opens the dictionary file in the program the shell associates with it.
        Start(My.Application.Info.DirectoryPath & "\slovnik.txt")
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Soubor As String
        Soubor = My.Application.Info.DirectoryPath & "\slovnik.txt"
        ' Dir returns an empty string when the file does not exist.
        If Dir(Soubor) = "" Then
            If (MsgBox("Ve složce s programem musí být soubor ""slovnik.txt""" & System.Environment.NewLine & "Slovník si můžete stáhnout na www.wordgames.example, nebo vytvořit prázdný a doplnit si do něj vlstní slova" & System.Environment.NewLine & System.Environment.NewLine & "ANO - Vytvořit nový ""slovnik.txt""" & System.Environment.NewLine & "Storno - ukončit program", MsgBoxStyle.OkCancel)) = MsgBoxResult.Ok Then
                ' Closing the created stream releases the file so the later readers and writers
                ' can open it; Cancel instead ends the application.
                Create(Soubor).Close()
            Else
                End
            End If
        End If
        ' The picture is loaded from a web address.
        PictureBox1.ImageLocation = "http://wordgames.example/pic/reklama_slovnik_slovniho_fotbalku.png"
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Start("http://www.wordgames.example/page/odkaz_slovnik_slovniho_fotbalku.html")
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        MsgBox("Pokud používáte tento program u hry ""Slovní fotbal"" (nebo jí podobné), tak podvádíte, což je proti pravidlům!" & System.Environment.NewLine & System.Environment.NewLine & "NEPOUŽÍVEJTE TENTO PROGRAM PŘI HRANÍ ON-LINE HER!!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Selecting a found word copies it into TextBox2, whose TextChanged handler then enables
        ' the add and delete buttons.
        TextBox2.Text = ListBox1.SelectedItem
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel9_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        ' Opens a web address through the shell.
        Start("http://www.wordgames.example")
    End Sub
End Class
