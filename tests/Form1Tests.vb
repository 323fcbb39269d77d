Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class Form1Tests
    ' Form1 keeps slovnik.txt next to the program; the tests read it there as the working directory.
    Private Shared Function OpenForm(ParamArray words As String()) As Form1
        ' Setting the working directory to the test assembly's folder puts the relative
        ' "slovnik.txt" beside Form1's assembly, so each test starts from a dictionary of exactly
        ' the given words, one per line.
        Directory.SetCurrentDirectory(Path.GetDirectoryName(GetType(Form1).Assembly.Location))
        File.WriteAllLines("slovnik.txt", words)
        Dim form As New Form1
        ' Showing the form lets PerformClick work, since it does nothing on a button that cannot
        ' be selected.
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub FindsTheWordsThatTheLettersSpell()
        Using form = OpenForm("auto", "ta", "tata", "automat", "kolo")
            ' Started from another folder, the program still reads the dictionary beside it.
            Directory.SetCurrentDirectory(Path.GetTempPath())
            form.TextBox2.Text = "pes"
            ' Only words spelled from a, u, t, o, each used at most once, are expected: "tata"
            ' needs two t's, "automat" needs more letters than there are, and "kolo" needs k and
            ' l.
            form.TextBox1.Text = " AUTO "
            form.Button1.PerformClick()
            Assert.Equal({"auto", "ta"}, form.ListBox1.Items.Cast(Of String)())
            Assert.Equal("auto", form.TextBox1.Text)
            Assert.Equal("Nalezeno 2 slov", form.Label3.Text)
            ' Add and remove are expected to be enabled because TextBox2 holds a word.
            Assert.True(form.Button2.Enabled AndAlso form.Button3.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SearchNeedsTwoLetters()
        Using form = OpenForm("ab")
            ' After trimming, "a " is a single letter, so search stays disabled.
            form.TextBox1.Text = "a "
            Assert.False(form.Button1.Enabled)
            form.TextBox1.Text = "ab"
            Assert.True(form.Button1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AddsANewWordAsTheLastLine()
        Using form = OpenForm("auto", "kolo")
            Dim folder = Directory.GetCurrentDirectory()
            ' Moving the working directory after the form loads shows that the word goes to the
            ' file in the original folder.
            Directory.SetCurrentDirectory(Path.GetTempPath())
            form.TextBox2.Text = " Pes "
            form.Button2.PerformClick()
            ' " Pes " is expected to be saved trimmed and lower-cased, as a line after the
            ' existing ones.
            Assert.Equal({"auto", "kolo", "pes"}, File.ReadAllLines(Path.Combine(folder, "slovnik.txt")))
            Assert.Equal("Slovo (uloženo):", form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddingAWordAlreadyThereLeavesTheFile()
        Using form = OpenForm("auto", "kolo")
            ' "Kolo" matches "kolo" without regard to case, so no line is added.
            form.TextBox2.Text = "Kolo"
            form.Button2.PerformClick()
            Assert.Equal({"auto", "kolo"}, File.ReadAllLines("slovnik.txt"))
            Assert.Equal("Slovo (už je ve slovníku):", form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RemovesEveryLineEqualToTheWord()
        ' One click is expected to drop both "auto" lines, matched without regard to case.
        Using form = OpenForm("auto", "kolo", "auto")
            form.TextBox2.Text = "Auto"
            form.Button3.PerformClick()
            Assert.Equal({"kolo"}, File.ReadAllLines("slovnik.txt"))
            Assert.Equal("Slovo (smazáno):", form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RemovingAMissingWordKeepsTheWordsAndTheText()
        Using form = OpenForm("auto", "kolo")
            form.TextBox2.Text = "pes"
            form.Button3.PerformClick()
            Assert.Equal({"auto", "kolo"}, File.ReadAllLines("slovnik.txt"))
            Assert.Equal("Slovo (nenalezeno):", form.Label1.Text)
            Assert.Equal("pes", form.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PickingAFoundWordEnablesAddAndRemove()
        Using form = OpenForm("auto", "ta")
            form.TextBox1.Text = "auto"
            form.Button1.PerformClick()
            ' Index 1 is "ta". Picking it fills TextBox2, and clearing that box again disables
            ' both buttons.
            form.ListBox1.SelectedIndex = 1
            Assert.Equal("ta", form.TextBox2.Text)
            Assert.True(form.Button2.Enabled AndAlso form.Button3.Enabled)
            form.TextBox2.Text = ""
            Assert.False(form.Button2.Enabled OrElse form.Button3.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TimerPutsTheLabelBackAfterAnAdd()
        Using form = OpenForm("auto")
            form.TextBox2.Text = "pes"
            form.Button2.PerformClick()
            ' The loop pumps messages so the form's timer can fire. The three-second deadline
            ' keeps the test from hanging if the label never changes back.
            Dim deadline = Date.Now.AddSeconds(3)
            While form.Label1.Text <> "Slovo:" AndAlso Date.Now < deadline
                Application.DoEvents()
            End While
            Assert.Equal("Slovo:", form.Label1.Text)
        End Using
    End Sub
End Class
