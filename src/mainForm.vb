' Reads a settings XML file found under a fixed folder in My Documents, shows five of its values
' on sliders and text boxes, and writes edited values back to the same file. It finds values by
' searching for fixed marker strings, not by parsing XML, so the tags must appear in the expected
' order with CRLF line breaks and four-space indentation. Form load locates the file and fills the
' shared fields xmlFileData and xmlFileDataTop. The change button later rebuilds the whole file
' from those load-time fields plus the text boxes, so it relies on load having succeeded. Sliders
' hold decimal settings as tenths, and scrolling or choosing a menu preset copies values into the
' text boxes.
Imports System.IO
Public Class mainForm

    Dim FileName As String = "settings.xml"
    ''' <summary>
    ''' Root folder for the recursive search at load; if it does not exist, FilePath stays empty and
    ''' saving only shows a message.
    ''' </summary>
    Dim sDir As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Rockstar Games\GTA V\"
    Dim FilePath As String = ""
    Dim xmlFileData As String = ""
    Dim xmlFileDataNew As String = ""
    ''' <summary>
    ''' Each later marker spans the closing of one tag and the opening of the next, so the text
    ''' between two consecutive markers is exactly one value. findstring5 and findstring7 serve only
    ''' as end markers, so reflection quality and motion blur are never changed.
    ''' </summary>
    Dim findstring1 As String = "<LodScale value=" + Chr(34)
    Dim findstring2 As String = Chr(34) + " />" + vbCrLf + "    <PedLodBias value=" + Chr(34)
    Dim findstring3 As String = Chr(34) + " />" + vbCrLf + "    <VehicleLodBias value=" + Chr(34)
    Dim findstring4 As String = Chr(34) + " />" + vbCrLf + "    <ShadowQuality value=" + Chr(34)
    Dim findstring5 As String = Chr(34) + " />" + vbCrLf + "    <ReflectionQuality value=" + Chr(34)
    Dim findstring6 As String = "<MaxLodScale value=" + Chr(34)
    Dim findstring7 As String = Chr(34) + " />" + vbCrLf + "    <MotionBlurStrength value=" + Chr(34)

    ''' <summary>
    ''' Set at load to everything up to and including findstring1, and reused as the fixed start of
    ''' every save.
    ''' </summary>
    Dim xmlFileDataTop As String = ""
    Dim xmlFileDataBottom As String = ""
    Dim lodscaleS As String = ""
    Dim pedlodbiasS As String = ""
    Dim vehiclelodbiasS As String = ""
    Dim shadowqualityS As String = ""
    Dim maxlodscaleS As String = ""

    Function OpenFile(ByVal FilePath As String)
        If CheckFileExists(FilePath) Then
            Dim srFile As StreamReader
            srFile = New StreamReader(FilePath)
            xmlFileData = srFile.ReadToEnd()
            srFile.Close()
        Else
            MsgBox(FilePath + " file does not exist!")
        End If
    End Function

    Function CheckFileExists(ByVal FilePath As String)
        ' Dir returns the matching file name, or an empty string when nothing matches.
        Dim sReturnValue As String = Dir(FilePath, FileAttribute.Normal)
        'if we get something back, then the file exists
        If sReturnValue = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns "" when nothing matches, else the first match.
    ''' </summary>
    Function DirSearchFile(ByVal sDir As String, ByVal FileName As String)
        Dim findfile As String = ""
        ' Only the first path returned is kept, so with several matches the result depends on
        ' GetFiles' order.
        For Each files In My.Computer.FileSystem.GetFiles _
            (sDir, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, FileName)
            If findfile = "" Then findfile = files
        Next
        Return findfile
    End Function

    Private Sub btnChange_Click(sender As Object, e As EventArgs) Handles btnChange.Click
        If FilePath <> "" Then
            ' The file is rebuilt from the load-time text, so repeated saves each start from the
            ' original layout rather than from the last file written.
            xmlFileDataNew = xmlFileDataTop
            lodscaleS = tbLS.Text
            xmlFileDataNew += lodscaleS
            ' Taking a substring at a marker's own index with the marker's length yields the
            ' marker text itself, which restores the fixed text between two values.
            xmlFileDataNew += xmlFileData.Substring(xmlFileData.IndexOf(findstring2), Len(findstring2))
            pedlodbiasS = tbPLB.Text
            xmlFileDataNew += pedlodbiasS
            xmlFileDataNew += xmlFileData.Substring(xmlFileData.IndexOf(findstring3), Len(findstring3))
            vehiclelodbiasS = tbVLB.Text
            xmlFileDataNew += vehiclelodbiasS
            xmlFileDataNew += xmlFileData.Substring(xmlFileData.IndexOf(findstring4), Len(findstring4))
            shadowqualityS = tbSQ.Text
            xmlFileDataNew += shadowqualityS
            ' Everything from findstring5 to the end is copied unchanged, including the region
            ' that holds MaxLodScale.
            xmlFileDataNew += xmlFileData.Substring(xmlFileData.IndexOf(findstring5), Len(xmlFileData) - xmlFileData.IndexOf(findstring5))
            ' A second splice on the rebuilt text replaces MaxLodScale. The prefix runs up to the
            ' end of findstring6, and the suffix starts at findstring7.
            Dim xmlFileDataMaxLodTop As String = xmlFileDataNew.Substring(0, xmlFileDataNew.IndexOf(findstring6) + findstring6.Length)
            maxlodscaleS = tbMLS.Text
            xmlFileDataBottom = xmlFileDataNew.Substring(xmlFileDataNew.IndexOf(findstring7), Len(xmlFileDataNew) - xmlFileDataNew.IndexOf(findstring7))
            xmlFileDataNew = xmlFileDataMaxLodTop
            xmlFileDataNew += maxlodscaleS
            xmlFileDataNew += xmlFileDataBottom
            Dim writer As StreamWriter
            ' Overwrites the file with text box contents written exactly as typed, with no number
            ' check.
            writer = New StreamWriter(FilePath)
            writer.Write(xmlFileDataNew)
            writer.Close()
        Else
            MsgBox(FileName + " not found.")
        End If
    End Sub

    Private Sub mainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Computer.FileSystem.DirectoryExists(sDir) Then
            FilePath = DirSearchFile(sDir, FileName)
        End If
        If FilePath <> "" Then
            OpenFile(FilePath)
            Dim lodscale As String = ""
            Dim pedlodbias As String = ""
            Dim vehiclelodbias As String = ""
            Dim shadowquality As String = ""
            Dim maxlodscale As String = ""

            ' Kept for btnChange_Click, which needs the file's text up to the LodScale value.
            xmlFileDataTop = xmlFileData.Substring(0, xmlFileData.IndexOf(findstring1) + findstring1.Length)

            ' A value's length is the start of the next marker minus the end of the current one,
            ' so in <LodScale value="1.000000" /> followed by the PedLodBias line, the result is
            ' 1.000000.
            lodscale = xmlFileData.Substring(xmlFileData.IndexOf(findstring1) + findstring1.Length, xmlFileData.IndexOf(findstring2) - (xmlFileData.IndexOf(findstring1) + findstring1.Length))
            pedlodbias = xmlFileData.Substring(xmlFileData.IndexOf(findstring2) + findstring2.Length, xmlFileData.IndexOf(findstring3) - (xmlFileData.IndexOf(findstring2) + findstring2.Length))
            vehiclelodbias = xmlFileData.Substring(xmlFileData.IndexOf(findstring3) + findstring3.Length, xmlFileData.IndexOf(findstring4) - (xmlFileData.IndexOf(findstring3) + findstring3.Length))
            shadowquality = xmlFileData.Substring(xmlFileData.IndexOf(findstring4) + findstring4.Length, xmlFileData.IndexOf(findstring5) - (xmlFileData.IndexOf(findstring4) + findstring4.Length))
            maxlodscale = xmlFileData.Substring(xmlFileData.IndexOf(findstring6) + findstring6.Length, xmlFileData.IndexOf(findstring7) - (xmlFileData.IndexOf(findstring6) + findstring6.Length))

            ' Sliders count in tenths, so "1.500000" parsed with invariant culture becomes 15.
            ' Invariant culture keeps the dot as the decimal separator whatever the system locale.
            sLS.Value = Double.Parse(lodscale, Globalization.CultureInfo.InvariantCulture) * 10

            tbLS.Text = lodscale

            sPLB.Value = Double.Parse(pedlodbias, Globalization.CultureInfo.InvariantCulture) * 10

            tbPLB.Text = pedlodbias

            sVLB.Value = Double.Parse(vehiclelodbias, Globalization.CultureInfo.InvariantCulture) * 10

            tbVLB.Text = vehiclelodbias

            ' Shadow quality is a whole number, assigned to the slider directly without scaling.
            sSQ.Value = shadowquality

            tbSQ.Text = shadowquality

            sMLS.Value = Double.Parse(maxlodscale, Globalization.CultureInfo.InvariantCulture) * 10

            tbMLS.Text = maxlodscale

        Else
            MsgBox(FileName + " not found.")
        End If
    End Sub

    Private Sub llFTT_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Process.Start("www.sparehours.example")
    End Sub
    Private Sub sLS_Scroll(sender As Object, e As EventArgs) Handles sLS.Scroll
        ' Turns tenths back into the file's six-decimal form, so slider value 15 becomes 1.5 and
        ' is shown as 1.500000.
        Dim tblsvalue As Double = sLS.Value / 10
        tbLS.Text = tblsvalue.ToString("0.#00000", Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub tbLS_TextChanged(sender As Object, e As EventArgs) Handles tbLS.TextChanged

    End Sub

    Private Sub sPLB_Scroll(sender As Object, e As EventArgs) Handles sPLB.Scroll
        Dim tbplbvalue As Double = sPLB.Value / 10
        tbPLB.Text = tbplbvalue.ToString("0.#00000", Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub tbPLB_TextChanged(sender As Object, e As EventArgs) Handles tbPLB.TextChanged

    End Sub

    Private Sub sVLB_Scroll(sender As Object, e As EventArgs) Handles sVLB.Scroll
        Dim tbvlbvalue As Double = sVLB.Value / 10
        tbVLB.Text = tbvlbvalue.ToString("0.#00000", Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub tbVLB_TextChanged(sender As Object, e As EventArgs) Handles tbVLB.TextChanged

    End Sub

    Private Sub sSQ_Scroll(sender As Object, e As EventArgs) Handles sSQ.Scroll
        ' Shadow quality has no scaling, so the slider value is shown as an integer.
        tbSQ.Text = sSQ.Value.ToString
    End Sub

    Private Sub tbSQ_TextChanged(sender As Object, e As EventArgs) Handles tbSQ.TextChanged

    End Sub

    Private Sub sMLS_Scroll(sender As Object, e As EventArgs) Handles sMLS.Scroll
        Dim tbmlsvalue As Double = sMLS.Value / 10
        tbMLS.Text = tbmlsvalue.ToString("0.#00000", Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub tbMLS_TextChanged(sender As Object, e As EventArgs) Handles tbMLS.TextChanged

    End Sub

    Private Sub LowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LowToolStripMenuItem.Click
        ' Low preset: the scaled sliders go to 0 and shadow quality to 1, with the text boxes set
        ' to match because changing Value in code does not raise Scroll.
        sLS.Value = 0
        tbLS.Text = "0.000000"
        sPLB.Value = 0
        tbPLB.Text = "0.000000"
        sVLB.Value = 0
        tbVLB.Text = "0.000000"
        sSQ.Value = 1
        tbSQ.Text = "1"
        sMLS.Value = 0
        tbMLS.Text = "0.000000"
    End Sub

    Private Sub LowestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LowestToolStripMenuItem.Click
        ' Lowest preset: -20 tenths gives -2, which the format shows as -2.000000.
        sLS.Value = -20
        tbLS.Text = (sLS.Value / 10).ToString("#.#00000", Globalization.CultureInfo.InvariantCulture)
        sPLB.Value = -20
        tbPLB.Text = (sPLB.Value / 10).ToString("#.#00000", Globalization.CultureInfo.InvariantCulture)
        sVLB.Value = 0
        tbVLB.Text = "0.000000"
        sSQ.Value = 0
        tbSQ.Text = "0"
        sMLS.Value = 0
        tbMLS.Text = "0.000000"
    End Sub

    Private Sub llFTT_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llFTT.LinkClicked
        ' Process.Start with an address hands it to the shell's default handler, usually the
        ' browser.
        Process.Start("https://www.youtube.com/channel/CHANNEL_ID")

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Opens a page through the default handler, in the same way as the link label.
        Process.Start("https://graphicsguide.example/donate/")

    End Sub
End Class
