Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports NPC.txt_Editor
Imports Xunit

' Each test runs Form1 as the program builds it, in a folder of its own that holds the NPC.txt the
' test wrote. The form is not shown: showing it raises Load, whose licence check ends the run.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own random
    ''' folder under the temp path and never sees another test's NPC.txt.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As Form1

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The current directory is set before the form is built, so the relative "NPC.txt" that
        ' tests write and read resolves inside this test's folder.
        Directory.SetCurrentDirectory(folder)
        form = New Form1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The test leaves its folder before deleting it, and the delete is recursive, so NPC.txt
        ' goes with it.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(folder, True)
    End Sub

    ' Clicks a button of the form and returns the text of each message box the click showed,
    ' closing them as they open. (msgbox_text is where Mono's message box keeps its text.)
    Private Function Click(button As Button) As List(Of String)
        Dim shown As New List(Of String)
        ' This is a Windows Forms timer, so Tick runs on the UI thread. A modal message box runs
        ' its own message loop, so Tick still fires while OnClick is blocked waiting on the box.
        Dim closer As New Timer With {.Interval = 20}
        AddHandler closer.Tick,
            Sub()
                ' ToList takes a snapshot because Close changes OpenForms during the loop. The
                ' form is never shown, so every open form found here is treated as a message box.
                For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                    shown.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.Close()
                Next
            End Sub
        closer.Start()
        ' OnClick is protected and is reached through reflection. Invoke returns only after every
        ' box the click opened has been closed by the timer.
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
        closer.Stop()
        Return shown
    End Function

    ' The file's lines, blank ones left out: Add writes one before the records it adds.
    Private Shared Function Lines(text As String) As String()
        ' vbCrLf comes before vbLf, so CRLF pairs are split whole and leave no stray carriage
        ' return. For example, "A" & vbCrLf & vbCrLf & "B" gives {"A", "B"}.
        Return text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Sub AddingAnNpcPutsItsRecordBeforeTheEnd()
        File.WriteAllText("NPC.txt", "#table" & vbTab & "ShineNPC" & vbCrLf & "#END")
        form.NPCInxText.Text = "Guard"
        form.NpcMapText.Text = "Rou"
        form.NpcMapXText.Text = "100"
        form.NpcMapYText.Text = "200"
        form.NpcZCoordText.Text = "90"
        form.NpcTypeBox.Text = "Weapon"

        Assert.Equal({"Sucessfully added the NPC Guard to the map Rou"}, Click(form.Button1))

        ' The record starts with two empty fields before #recordin. The values 1 and Merchant come
        ' from the form, not from the inputs.
        Assert.Equal({"#table" & vbTab & "ShineNPC",
                      String.Join(vbTab, "", "", "#recordin", "ShineNPC", "Guard", "Rou", "100", "200", "90", "1", "Merchant", "Weapon"),
                      "#END"}, Lines(File.ReadAllText("NPC.txt")))
        ' After the add, TextBox2 holds exactly the new file contents.
        Assert.Equal(File.ReadAllText("NPC.txt"), form.TextBox2.Text)
    End Sub

    <Fact>
    Sub AddingAMapLinkGatePutsTheGateAndItsLinkBeforeTheEndUnderOneSerial()
        File.WriteAllText("NPC.txt", "X" & vbCrLf & "#END")
        form.ComboBox1.Text = "Map Link Gate Editor"
        ' The serial is read after the mode switch, when it is already filled. Its form is N plus
        ' digits, and only its range is checked.
        Dim serial = Regex.Match(form.MAPSERIALTEXT.Text, "^N([0-9]+)$")
        Assert.InRange(CInt(serial.Groups(1).Value), 1, 500000)
        form.MAPFROMMAP.Text = "Rou"
        form.MAPFXTEXT.Text = "10"
        form.MAPFYTEXT.Text = "20"
        form.MAPTOTEXT.Text = "Eld"
        form.MAPTXCOORDTEXT.Text = "30"
        form.MAPTOYTEXT.Text = "40"

        Assert.Equal({"Successfully added that maplinkgate Rou to Eld"}, Click(form.Button1))

        ' The gate row and its LinkTable row carry the same serial. 171 and Gate are supplied by
        ' the form.
        Assert.Equal({"X",
                      String.Join(vbTab, "", "", "#recordin", "ShineNPC", "MapLinkGate", "Rou", "10", "20", "171", "0", "Gate", serial.Value),
                      String.Join(vbTab, "", "", "#recordin", "LinkTable", "", "", "", "", "", "", "", serial.Value, "Eld", "Eld", "30", "40", "0", "1", "150", "1"),
                      "#END"}, Lines(File.ReadAllText("NPC.txt")))
        Assert.Equal(File.ReadAllText("NPC.txt"), form.TextBox2.Text)
        Dim nextSerial = Regex.Match(form.MAPSERIALTEXT.Text, "^N([0-9]+)$")
        ' After an add, a fresh serial is shown, so the next gate gets a different one.
        Assert.NotEqual(serial.Value, nextSerial.Value)
        Assert.InRange(CInt(nextSerial.Groups(1).Value), 1, 500000)
    End Sub

    <Fact>
    Sub SavingWritesTheTextBoxAsItStands()
        File.WriteAllText("NPC.txt", "#END")
        ' The tab and the trailing newline must come back unchanged, so saving neither adds nor
        ' trims anything.
        form.TextBox2.Text = "Edited" & vbCrLf & vbTab & "by hand" & vbCrLf & "#END" & vbCrLf

        Assert.Equal({"File saved!"}, Click(form.Button2))

        Assert.Equal(form.TextBox2.Text, File.ReadAllText("NPC.txt"))
    End Sub

    <Fact>
    Sub AWrongEditorModeOnlySaysSoAndLeavesTheFileAlone()
        Dim before = "X" & vbCrLf & "#END"
        File.WriteAllText("NPC.txt", before)
        form.ComboBox1.Text = "Map Link Gate Editor"
        form.ComboBox1.Text = "Nonsense"

        Assert.Equal({"Please chose a correct Editor Mode!"}, Click(form.Button1))

        ' The file must be byte-for-byte what was written before the click.
        Assert.Equal(before, File.ReadAllText("NPC.txt"))
    End Sub
End Class
