''' <summary>
''' Maintains NPC.txt, a tab-separated record file that ends with a "#END" line, by appending NPC or
''' map link gate records built from the form's fields. ComboBox1_TextChanged sets the shared mode
''' field and swaps which input controls are visible, and Button1_Click uses that mode to choose
''' which record to write. Each add drops the file's last line, appends the new record and a fresh
''' "#END", then reloads the file into TextBox2 and starts Timer1, whose single tick scrolls the box
''' to the end. Button2_Click writes the box's text back over the file, so manual edits can be
''' saved.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' mode is "NPC" or "MAP" once the combo box text has matched an editor, and is empty before
    ''' that; it also keeps the control swap from running again while the same editor stays
    ''' selected.
    ''' </summary>
    Dim mode As String
    Public WithEvents downloader As New System.Net.WebClient
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If ComboBox1.Text = "NPC Editor" Then
            ' This first pass reads every line only to count them, so the copy pass knows where to
            ' stop.
            Dim reader As New System.IO.StreamReader("NPC.txt")
            Dim lines As New List(Of String)
            Dim count As Integer
            While Not reader.EndOfStream
                reader.ReadLine()
                count += 1
            End While
            reader.BaseStream.Position = 0
            ' With count lines, x runs from 1 to count-1, so a 5-line file copies 4 lines; an
            ' empty file gives count 0 and the loop does not run.
            For x = 1 To count - 1
                lines.Add(reader.ReadLine) ' copy all lines except the last, the "#END"
            Next
            reader.Close()
            ' Write out the list to the new file 
            Dim writer As New System.IO.StreamWriter("NPC.txt")
            For i = 0 To lines.Count - 1
                writer.WriteLine(lines(i))
            Next
            writer.Close()

            If mode = "NPC" Then
                ' Appends (True) one ShineNPC record, starting with a line break and two tabs,
                ' with the fixed values "1" and "Merchant" between the Z coordinate and the NPC
                ' type.
                My.Computer.FileSystem.WriteAllText("NPC.txt", vbCrLf & vbTab & vbTab & "#recordin" & vbTab & "ShineNPC" & vbTab & NPCInxText.Text & vbTab & NpcMapText.Text & vbTab & NpcMapXText.Text & vbTab & NpcMapYText.Text & vbTab & NpcZCoordText.Text & vbTab & "1" & vbTab & "Merchant" & vbTab & NpcTypeBox.Text, True)
            End If
        ElseIf ComboBox1.Text = "Map Link Gate Editor" Then
            ' This is the same trim-last-line step as the NPC branch, and the gate records are
            ' appended after the If block.
            Dim reader As New System.IO.StreamReader("NPC.txt")
            Dim lines As New List(Of String)
            Dim count As Integer
            While Not reader.EndOfStream
                reader.ReadLine()
                count += 1
            End While
            reader.BaseStream.Position = 0
            For x = 1 To count - 1
                lines.Add(reader.ReadLine) ' copy all lines except the last, the "#END"
            Next
            reader.Close()
            ' Write out the list to the new file 
            Dim writer As New System.IO.StreamWriter("NPC.txt")
            For i = 0 To lines.Count - 1
                writer.WriteLine(lines(i))
            Next
            writer.Close()
        Else
            MsgBox("Please chose a correct Editor Mode!")
            Exit Sub
        End If

        ' Reached only with a correct ComboBox1.Text, for which ComboBox1_TextChanged has set mode.
        If mode = "MAP" Then
            ' Appends two records, a ShineNPC gate at the source map position and a LinkTable row,
            ' and both carry the MAPSERIALTEXT serial so they share that key.
            My.Computer.FileSystem.WriteAllText("NPC.txt", vbCrLf & vbTab & vbTab & "#recordin" & vbTab & "ShineNPC" & vbTab & "MapLinkGate" & vbTab & MAPFROMMAP.Text & vbTab & MAPFXTEXT.Text & vbTab & MAPFYTEXT.Text & vbTab & "171" & vbTab & "0" & vbTab & "Gate" & vbTab & MAPSERIALTEXT.Text & vbCrLf & vbTab & vbTab & "#recordin" & vbTab & "LinkTable" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & MAPSERIALTEXT.Text & vbTab & MAPTOTEXT.Text & vbTab & MAPTOTEXT.Text & vbTab & MAPTXCOORDTEXT.Text & vbTab & MAPTOYTEXT.Text & vbTab & "0" & vbTab & "1" & vbTab & "150" & vbTab & "1", True)
        End If

        ' Putting "#END" back as the final line means the next add can again drop exactly one last
        ' line.
        My.Computer.FileSystem.WriteAllText("NPC.txt", vbCrLf & "#END", True)

        Dim reader2 As New System.IO.StreamReader("NPC.txt")
        ' The whole file is reloaded so TextBox2 shows the result, and Timer1 then scrolls it to
        ' the bottom.
        TextBox2.Text = reader2.ReadToEnd
        reader2.Close()
        Timer1.Start()
        If mode = "NPC" Then
            MsgBox("Sucessfully added the NPC " & NPCInxText.Text & " to the map " & NpcMapText.Text)
        ElseIf mode = "MAP" Then
            MsgBox("Successfully added that maplinkgate " & MAPFROMMAP.Text & " to " & MAPTOTEXT.Text)
            Randomize()
            Dim number As String
            ' Rnd returns a value in [0,1), so the serial falls between 1 and 500000; for example,
            ' 0.25 gives 125001, which is shown as "N125001". A new serial is drawn after each
            ' gate so the next gate gets its own serial.
            number = Int(500000 * Rnd()) + 1
            MAPSERIALTEXT.Text = "N" & number
        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Stopping first means the scroll runs once for each Start.
        Timer1.Stop()
        ' Selecting all and scrolling to the caret brings the end of the text into view, and
        ' deselecting removes the highlight.
        TextBox2.SelectAll()
        TextBox2.ScrollToCaret()
        TextBox2.DeselectAll()
    End Sub
    Sub ready()

    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        downloader = New System.Net.WebClient
        ' Only the exact text "False" ends the application here, before the file is loaded, and
        ' any other text lets startup continue.
        Dim chatter1 As String = downloader.DownloadString("http://updates.example/npctxt.txt")
        If chatter1 = "False" Then
            MsgBox("You are not allowed to use this program!")
            End
        End If
        ' The relative path "NPC.txt" resolves against the current working directory, as it does
        ' in every other method.
        Dim reader2 As New System.IO.StreamReader("NPC.txt")
        TextBox2.Text = reader2.ReadToEnd
        reader2.Close()
        Timer1.Start()
        Timer2.Start()
    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
    End Sub

    Private Sub ComboBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.TextChanged
        If ComboBox1.Text = "NPC Editor" Then
            ' The swap runs only when the editor actually changes, so further text events for the
            ' same selection leave the controls alone.
            If mode <> "NPC" Then
                MAPFROMMAP.Hide()
                MAPFROMLABEL.Hide()
                MAPFROMMAP.Hide()
                MAPFX.Hide()
                MAPFXTEXT.Hide()
                MAPFY.Hide()
                MAPFYTEXT.Hide()
                MAPSERIAL.Hide()
                MAPSERIALTEXT.Hide()
                MAPTOLABEL.Hide()
                MAPTOYTEXT.Hide()
                MAPTOTEXT.Hide()
                MAPTOLABEL.Hide()
                MAPTXCOORD.Hide()
                MAPTYCOORD.Hide()
                MAPTXCOORDTEXT.Hide()

                NPCInxLabel.Show()
                NPCInxText.Show()
                NpcMapName.Show()
                NpcMapText.Show()
                NPCMapX.Show()
                NpcMapXText.Show()
                NpcMapY.Show()
                NpcMapYText.Show()
                NPCType.Show()
                NpcTypeBox.Show()
                NpcZCoordText.Show()
                NPCZ.Show()
                mode = "NPC"
            End If
        ElseIf ComboBox1.Text = "Map Link Gate Editor" Then
            If mode <> "MAP" Then
                NPCInxLabel.Hide()
                NPCInxText.Hide()
                NpcMapName.Hide()
                NpcMapText.Hide()
                NPCMapX.Hide()
                NpcMapXText.Hide()
                NpcMapY.Hide()
                NpcMapYText.Hide()
                NPCType.Hide()
                NpcTypeBox.Hide()
                NpcZCoordText.Hide()
                NPCZ.Hide()
                MAPFROMMAP.Show()
                MAPFROMLABEL.Show()
                MAPFROMMAP.Show()
                MAPFX.Show()
                MAPFXTEXT.Show()
                MAPFY.Show()
                MAPFYTEXT.Show()
                MAPSERIAL.Show()
                MAPSERIALTEXT.Show()
                MAPTOLABEL.Show()
                MAPTOYTEXT.Show()
                MAPTXCOORD.Show()
                MAPTYCOORD.Show()
                MAPTXCOORDTEXT.Show()
                MAPTOTEXT.Show()
                MAPTOLABEL.Show()
                ' Entering gate mode also fills in a fresh "N"-prefixed serial in the range 1 to
                ' 500000.
                Randomize()
                Dim number As String
                number = Int(500000 * Rnd()) + 1
                MAPSERIALTEXT.Text = "N" & number
                mode = "MAP"
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Button1 later drops whatever line comes last, so the saved text should still end with
        ' the "#END" line.
        System.IO.File.WriteAllText("NPC.txt", TextBox2.Text)
        MsgBox("File saved!")
    End Sub
End Class
