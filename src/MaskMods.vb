''' <summary>
''' Shows mods listed in the server's mods.txt, four random ones or one chosen one, with preview
''' images, details and a button that downloads and runs a mod's program. Loading runs as a chain:
''' MaskMods_Load, ModTxtDownload, ModLoadingEntrys, ModRandomizer, ModLoadingContent, then
''' ModContentDownloader, whose image downloads finish in completion handlers. Shared fields carry
''' state between these steps and the event handlers: ModListSelectedMod picks random or single
''' mode, Mod1Var to Mod4Var mark the hovered, clicked or downloading slot, and the
''' Downloaded_WebClientPic flags hold Next back until all four previews of a round arrive.
''' ModNoteClickCount opens and closes the panel.
''' </summary>
Public Class MaskMods
    ''' <summary>
    ''' Has no Handles clause, so it runs only when called. Controls are re-parented onto the
    ''' background picture boxes because a WinForms Transparent back colour shows only the parent
    ''' control through, so each label and button must be a child of the image it sits on to blend
    ''' with it. Its last step starts the whole loading chain.
    ''' </summary>
    Public Sub MaskMods_Load()
        ' Starts in the closed look; CountModNoteClicks swaps in the open mask image once the
        ' panel is opened.
        ModMaskBackSubImage.Image = My.Resources.ModPicMaskClosed

        ModsModDownloadButton.Text = frmMain.MsgModsModDownloadButton
        ModsModListButton.Text = frmMain.MsgModsModListButton
        ModsOwnModButton.Text = frmMain.MsgModsOwnModButton
        ModsModWikiButton.Text = frmMain.MsgModsModWikiButton

        ModMaskPanel.Parent = MaskModBackImage
        ModMaskPanel.BackColor = Color.Transparent

        ModMaskUserPanel.Parent = MaskModBackImage
        ModMaskUserPanel.BackColor = Color.Transparent
        ModSymbol.Parent = MaskModBackImage
        ModSymbol.BackColor = Color.Transparent
        ModNote.Parent = MaskModBackImage
        ModNote.BackColor = Color.Transparent
        ModNextButton.Parent = ModMaskBackSubImage

        ModNextButton.BackColor = Color.Transparent
        ModInfoExtendedButton.Parent = ModMaskBackSubImage
        ModInfoExtendedButton.BackColor = Color.Transparent
        ModsModRequiredLabel.Parent = ModMaskBackSubImage
        ModsModRequiredLabel.BackColor = Color.Transparent
        ModsModRequiredLabel.Parent = ModMaskBackSubImage
        ModsModRequiredLabel.BackColor = Color.Transparent
        ModsModInfosLabel.Parent = ModMaskBackSubImage
        ModsModInfosLabel.BackColor = Color.Transparent
        ModMaskLinksPanel.Parent = MaskModBackImage
        ModMaskLinksPanel.BackColor = Color.Transparent
        ModsModSizeLabel.Parent = ModDetailsPic

        ModsModSizeLabel.BackColor = Color.Transparent
        ModsModAutorLabel.Parent = ModDetailsPic
        ModsModAutorLabel.BackColor = Color.Transparent
        ModsModNameLabel.Parent = ModDetailsPic
        ModsModNameLabel.BackColor = Color.Transparent
        ' BringToFront keeps the info button above the sibling panels that share MaskModBackImage
        ' as their parent.
        ModInfoButton.Parent = MaskModBackImage
        ModInfoButton.BackColor = Color.Transparent
        ModInfoButton.BringToFront()

        ' When the local mods.txt is current, the chain runs synchronously inside this call up to
        ' the start of the image downloads; otherwise it resumes in
        ' WebClient_DownloadFileCompleted.
        StartupCreateModFolder()

    End Sub
    ''' <summary>
    ''' Each client below that is named in a Handles clause drives one kind of download: WebClient
    ''' the mods.txt list, WebClient2 a mod's program, WebClientPic1 to WebClientPic4 the four
    ''' previews and WebClientPic1Single the preview of a single chosen mod. A WebClient runs one
    ''' asynchronous transfer at a time, hence one client per download that can overlap.
    ''' </summary>
    Private WithEvents myWebClient As New System.Net.WebClient()
    Friend WithEvents WebClient As New System.Net.WebClient()
    Private WithEvents myWebClient2 As New System.Net.WebClient()
    Friend WithEvents WebClient2 As New System.Net.WebClient()
    Private WithEvents myWebClientPic1 As New System.Net.WebClient()
    Friend WithEvents WebClientPic1 As New System.Net.WebClient()
    Private WithEvents myWebClientPic2 As New System.Net.WebClient()
    Friend WithEvents WebClientPic2 As New System.Net.WebClient()
    Private WithEvents myWebClientPic3 As New System.Net.WebClient()
    Friend WithEvents WebClientPic3 As New System.Net.WebClient()
    Private WithEvents myWebClientPic4 As New System.Net.WebClient()
    Friend WithEvents WebClientPic4 As New System.Net.WebClient()
    Private WithEvents myWebClientPic1Single As New System.Net.WebClient()
    Friend WithEvents WebClientPic1Single As New System.Net.WebClient()
    ''' <summary>
    ''' Number of complete 12-line blocks in mods.txt, found by ModLoadingEntrys; it bounds both the
    ''' random picks and the number of blocks ModLoadingContent reads.
    ''' </summary>
    Dim ModFileEntryCounter As Long
    ' Define the size of the array.
    Dim myArray(3) As Integer ' Namensvergabe
    ''' <summary>
    ''' First-pass flag, stored as text and compared numerically: while it is 0, ModLoadingContent
    ''' also fills ModComboBox and Mod_PubNameArray, then sets it to 1 so later reloads leave the
    ''' list alone.
    ''' </summary>
    Dim ModListCreateOnce As String = 0
    ''' <summary>
    ''' The four displayed slots, each holding one block split into its 12 fields in file order: 0
    ''' ID, 1 name, 2 info link, 3 author, 4 size, 5 version, 6 award flag, 7 text, 8 ModDown, 9
    ''' ModRate, 10 ModAdds, 11 ModRequ.
    ''' </summary>
    Dim Mod_1AllInfos(11), Mod_2AllInfos(11), Mod_3AllInfos(11), Mod_4AllInfos(11) As String
    ''' <summary>
    ''' Count of blocks read in the current ModLoadingContent pass, and so the index the next block
    ''' is stored at.
    ''' </summary>
    Dim ModArrayIndex As Integer
    ''' <summary>
    ''' Upper bound of every per-field array, so each holds 10001 blocks, indexes 0 to 10000; a
    ''' block beyond that would index past the arrays.
    ''' </summary>
    Dim Indexer As Integer = 10000
    ''' <summary>
    ''' Mod names in file order, filled once; a name's index here is its block index, which is how
    ''' ModComboBox_SelectedValueChanged turns a chosen name back into a block. With duplicate names
    ''' Array.IndexOf finds the first.
    ''' </summary>
    Dim Mod_PubNameArray(Indexer) As String
    ''' <summary>
    ''' Per-slot arrival flags, 0 or 1, set by the completion handlers and cleared together by
    ''' LookIfNextButtonReady once all four are 1; a download method starts nothing while its flag
    ''' is still 1.
    ''' </summary>
    Dim Downloaded_WebClientPic1, Downloaded_WebClientPic2, Downloaded_WebClientPic3, Downloaded_WebClientPic4 As Byte
    ''' <summary>
    ''' Selection state per slot: 0 for none, 1 when the slot's overlay was hovered or clicked, 2
    ''' while its program downloads through WebClient2. Each overlay hover sets its own to 1 and the
    ''' other three to 0, and the first slot found at 1 decides what the info and download buttons
    ''' act on.
    ''' </summary>
    Dim Mod1Var, Mod2Var, Mod3Var, Mod4Var As Object
    Public ModInfoTextExpand As Integer
    ''' <summary>
    ''' ModListSelectedMod holds "0" for the random four and "1" for one chosen mod and is compared
    ''' numerically throughout; ModListSelectedModIndex holds the name picked in ModComboBox.
    ''' </summary>
    Dim ModListSelectedMod, ModListSelectedModIndex As String
    ''' <summary>
    ''' Single cell carrying the chosen mod's block index into ModLoadingContent, which copies it
    ''' into myArray(3). The combo box stores a true array index here, while SelectedMod stores the
    ''' slot's ID field, so that path relies on each ID equalling its block's zero-based position in
    ''' mods.txt.
    ''' </summary>
    Dim GetArrayIndex(0) As Object
    ''' <summary>
    ''' Panel state handled by CountModNoteClicks: 0 closed, 1 open; reaching 2 closes the panel and
    ''' resets the count to 0.
    ''' </summary>
    Public ModNoteClickCount As Byte
    ''' <summary>
    ''' Last position stored for MaskModBackImage, read by the hotspot checks in
    ''' MaskModBackImageNote and MaskModBackImage_Click.
    ''' </summary>
    Dim PicMouseLocationY, PicMouseLocationX As Integer
    ''' <summary>
    ''' Target path and source URI of the running program download; ModFileOpenPath is what
    ''' WebClient2_DownloadFileCompleted starts.
    ''' </summary>
    Dim ModFileSourcePath, ModFileOpenPath As Object

    ''' <summary>
    ''' Creates the local mod folder when it is missing, then refreshes the list either way;
    ''' CreateDirectory also creates any missing parent folders.
    ''' </summary>
    Public Sub StartupCreateModFolder()
        If My.Computer.FileSystem.DirectoryExists(frmMain.LocalBaseFolder & frmMain.LocalLanguageFolder & frmMain.LocalModFolder) Then
            ModTxtDownload()
        Else
            My.Computer.FileSystem.CreateDirectory(frmMain.LocalBaseFolder & frmMain.LocalLanguageFolder & frmMain.LocalModFolder)
            ModTxtDownload()
        End If
    End Sub
    ''' <summary>
    ''' Keeps the mods.txt in LocalSettings in step with the server copy, then leads into
    ''' ModLoadingEntrys, directly when the local copy is current or through
    ''' WebClient_DownloadFileCompleted after an asynchronous download. Any Server3AvailableState of
    ''' 1 or more counts as online; 0 shows the offline note and disables Next, and a negative value
    ''' changes nothing.
    ''' </summary>
    Private Sub ModTxtDownload()
        If frmMain.Server3AvailableState >= 1 Then
            ModsInfoNote.Text = frmMain.MsgModsInfoNoteOnline

            Dim address As New Uri(frmMain.ModSource & "mods.txt") 'need to use URI object if URL has whitespaces
            Dim filePath As String = frmMain.LocalSettings & "mods.txt"
            If My.Computer.FileSystem.FileExists(filePath) = False Then
                WebClient.DownloadFileAsync(address, filePath)
            Else
                ' This branch runs a blocking HTTP request on the calling thread just to read the
                ' server's Last-Modified header; GetResponse throws a WebException for an error
                ' status instead of returning it.
                Dim request As Net.HttpWebRequest = Net.HttpWebRequest.Create(address)
                Dim response As Net.HttpWebResponse = request.GetResponse()
                If response.StatusCode = Net.HttpStatusCode.OK Then
                    If My.Computer.FileSystem.FileExists(filePath) Then
                        Dim FileCreateDate As Object
                        Dim FileLastModified As Object
                        ' FileDateTime gives the local file's last write time, so a copy saved
                        ' after the server's last change counts as current. Example: a local copy
                        ' written earlier than the server's Last-Modified time is downloaded
                        ' again; one written later is loaded as it is.
                        FileCreateDate = FileDateTime(filePath)
                        FileLastModified = response.LastModified
                        ' Only the header was needed, so request and response are released before
                        ' the comparison decides whether to download.
                        request.Abort() : response.Close() 'aborting
                        If FileCreateDate < FileLastModified Then
                            WebClient.DownloadFileAsync(address, filePath)
                        Else
                            ModLoadingEntrys()
                        End If
                    Else
                        WebClient.DownloadFileAsync(address, filePath)
                    End If
                End If
            End If
        Else
            Select Case frmMain.Server3AvailableState
                Case 0
                    ' Next stays disabled here, since the chain that would enable it in
                    ' LookIfNextButtonReady never starts.
                    ModNextButton.Enabled = False
                    ModsInfoNote.Text = frmMain.MsgModsInfoNoteOffline
                Case Else
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Fires on success, failure and cancellation alike; ModLoadingEntrys then works with whatever
    ''' mods.txt is on disk and stops if there is none.
    ''' </summary>
    Private Sub WebClient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient.DownloadFileCompleted
        ModLoadingEntrys()

    End Sub
    ''' <summary>
    ''' Counts the lines of mods.txt and integer-divides by 12, because each entry is a fixed block
    ''' of 12 lines; lines of an incomplete last block are dropped. Example: 50 lines give 50 \ 12 =
    ''' 4 blocks and the last 2 lines are ignored. Without a local file nothing happens and the
    ''' chain stops here.
    ''' </summary>
    Private Sub ModLoadingEntrys()
        ModFileEntryCounter = 0
        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "mods.txt") Then
            Dim objReaderMapData As New System.IO.StreamReader(frmMain.LocalSettings & "mods.txt")
            Dim ModBlockContent As String
            Do While objReaderMapData.EndOfStream <> True
                ' Only the line count matters, so each line read is discarded at once.
                ModBlockContent = objReaderMapData.ReadLine()
                ModBlockContent = Nothing
                ModFileEntryCounter = ModFileEntryCounter + 1
            Loop
            objReaderMapData.Close()
            ModFileEntryCounter = (ModFileEntryCounter \ 12)
            ModRandomizer()
        Else
        End If

    End Sub
    ''' <summary>
    ''' Picks four block indices into the field myArray, indexes 0 to 3, which ModLoadingContent
    ''' maps onto the four slots. Random.Next excludes its upper bound, so picks run from 1 to
    ''' ModFileEntryCounter - 1 and block 0 is never picked at random, just as it is removed from
    ''' ModComboBox. myArray keeps the previous round's picks while being overwritten slot by slot,
    ''' so those values also count as taken and a Next round avoids them while enough other blocks
    ''' remain.
    ''' </summary>
    Private Sub ModRandomizer()
        Dim r As New Random()
        Dim myIndex As Integer
        Dim k As Integer
        Dim i As Integer
        For i = 0 To (myArray.Length - 1)
            ' Example with 10 blocks: candidates are 1 to 9; if slot 0 draws 4 while myArray still
            ' holds 4 from before, it draws again. With 3 blocks the candidates 1 and 2 run out,
            ' the Except check finds none left and a repeat is accepted. With a single block
            ' Next(1, 1) returns 1, an index no block was read into; with no complete block
            ' Next(1, 0) throws ArgumentOutOfRangeException.
            Do
                ' The following statement generates random numbers from 1 
                ' to below the number of entries. However, if an identical
                ' number is found in the array, a new number is generated, and
                ' so on until all numbers in the array are unique, as far as
                ' there are entries left that the array does not hold yet.
                myIndex = r.Next(1, ModFileEntryCounter)
            Loop While Array.IndexOf(myArray, myIndex) > -1 AndAlso Enumerable.Range(1, ModFileEntryCounter - 1).Except(myArray).Any()
            ' Insert the number in the ith element of the array.
            myArray(i) = myIndex
        Next i
        ModLoadingContent()
    End Sub

    ''' <summary>
    ''' Re-reads mods.txt from the top on each call into fresh local per-field arrays, then copies
    ''' four blocks into the slot arrays and starts the preview downloads. Lines are assigned by
    ''' position, not by key, so each block must keep the fixed field order; Replace removes the key
    ''' text wherever it appears in the line. It runs for each random round and again for each
    ''' single selection.
    ''' </summary>
    Private Sub ModLoadingContent()
        ModArrayIndex = 0
        Dim Mod_IDArray(Indexer), Mod_NameArray(Indexer), Mod_InfoArray(Indexer), Mod_AutorArray(Indexer), Mod_AwardArray(Indexer), Mod_SizeArray(Indexer), Mod_VersArray(Indexer), Mod_TextArray(Indexer), Mod_DownArray(Indexer), Mod_RateArray(Indexer), Mod_AddsArray(Indexer), Mod_RequArray(Indexer) As String 'Namensvergabe
        If My.Computer.FileSystem.FileExists(frmMain.LocalSettings & "mods.txt") Then
            Using objReaderMapData As New System.IO.StreamReader(frmMain.LocalSettings & "mods.txt")
                Dim Mod_idnew, Mod_newname, Mod_info, Mod_autor, Mod_size, Mod_vers, Mod_award, Mod_text, Mod_down, Mod_rate, Mod_adds, Mod_requ As String
                ' Only complete 12-line blocks are read, as many as ModLoadingEntrys counted.
                Do While objReaderMapData.EndOfStream <> True And ModArrayIndex < ModFileEntryCounter
                    Mod_idnew = objReaderMapData.ReadLine()
                    ' The ID line has the form [ModID=...], so removing the prefix and the closing
                    ' bracket leaves the ID text alone: "[ModID=17]" becomes "17".
                    Mod_idnew = Mod_idnew.Replace("[ModID=", "")
                    Mod_idnew = Mod_idnew.Replace("]", "")
                    Mod_IDArray(ModArrayIndex) = Mod_idnew

                    Mod_newname = objReaderMapData.ReadLine()
                    Mod_newname = Mod_newname.Replace("ModName=", "")

                    Mod_NameArray(ModArrayIndex) = Mod_newname

                    ' On the first pass only, names also go into the combo box, in file order.
                    If ModListCreateOnce = 0 Then
                        Mod_PubNameArray(ModArrayIndex) = Mod_newname
                        Mod_PubNameArray(ModArrayIndex) = Mod_newname
                        ModComboBox.Items.Add(Mod_PubNameArray(ModArrayIndex))

                    End If

                    Mod_info = objReaderMapData.ReadLine()
                    Mod_info = Mod_info.Replace("ModInfo=", "")

                    Mod_InfoArray(ModArrayIndex) = Mod_info
                    Mod_autor = objReaderMapData.ReadLine()
                    Mod_autor = Mod_autor.Replace("ModAutor=", "")
                    Mod_AutorArray(ModArrayIndex) = Mod_autor

                    Mod_size = objReaderMapData.ReadLine()
                    Mod_size = Mod_size.Replace("ModSize=", "")
                    Mod_SizeArray(ModArrayIndex) = Mod_size

                    Mod_vers = objReaderMapData.ReadLine()
                    Mod_vers = Mod_vers.Replace("ModVers=", "")
                    Mod_VersArray(ModArrayIndex) = Mod_vers

                    Mod_award = objReaderMapData.ReadLine()
                    Mod_award = Mod_award.Replace("ModAward=", "")
                    Mod_AwardArray(ModArrayIndex) = Mod_award

                    Mod_text = objReaderMapData.ReadLine()
                    Mod_text = Mod_text.Replace("ModText=", "")
                    Mod_TextArray(ModArrayIndex) = Mod_text

                    Mod_down = objReaderMapData.ReadLine()
                    Mod_down = Mod_down.Replace("ModDown=", "")
                    Mod_DownArray(ModArrayIndex) = Mod_down

                    Mod_rate = objReaderMapData.ReadLine()
                    Mod_rate = Mod_rate.Replace("ModRate=", "")
                    Mod_RateArray(ModArrayIndex) = Mod_rate

                    Mod_adds = objReaderMapData.ReadLine()
                    Mod_adds = Mod_adds.Replace("ModAdds=", "")
                    Mod_AddsArray(ModArrayIndex) = Mod_adds

                    Mod_requ = objReaderMapData.ReadLine()
                    Mod_requ = Mod_requ.Replace("ModRequ=", "")
                    Mod_RequArray(ModArrayIndex) = Mod_requ
                    ModArrayIndex = ModArrayIndex + 1
                Loop
            End Using
            ' Item 0 came from block 0, which ModRandomizer never picks, while Mod_PubNameArray
            ' keeps every name at its block index for the lookup by name. The combo box is enabled
            ' only once the list is complete.
            If ModListCreateOnce = 0 Then
                ModComboBox.Items.RemoveAt(0)
                ModListCreateOnce = 1
                ModComboBox.Enabled = True
            End If

            ' Slot 1 takes the block in myArray(3); the single mode first writes the chosen block
            ' index there, so the chosen mod lands in slot 1 and a later random round sees it as
            ' taken. Example: myArray = {5, 2, 9, 7} gives slot 1 block 7, slot 2 block 2, slot 3
            ' block 9 and slot 4 block 5.
            If ModListSelectedMod = 0 Then
                Mod_1AllInfos(0) = Mod_IDArray(myArray.GetValue(3))
                Mod_1AllInfos(1) = Mod_NameArray(myArray.GetValue(3))
                Mod_1AllInfos(2) = Mod_InfoArray(myArray.GetValue(3))
                Mod_1AllInfos(3) = Mod_AutorArray(myArray.GetValue(3))
                Mod_1AllInfos(4) = Mod_SizeArray(myArray.GetValue(3))
                Mod_1AllInfos(5) = Mod_VersArray(myArray.GetValue(3))
                Mod_1AllInfos(6) = Mod_AwardArray(myArray.GetValue(3))
                Mod_1AllInfos(7) = Mod_TextArray(myArray.GetValue(3))
                Mod_1AllInfos(8) = Mod_DownArray(myArray.GetValue(3))
                Mod_1AllInfos(9) = Mod_RateArray(myArray.GetValue(3))
                Mod_1AllInfos(10) = Mod_AddsArray(myArray.GetValue(3))
                Mod_1AllInfos(11) = Mod_RequArray(myArray.GetValue(3))
            ElseIf ModListSelectedMod = 1 Then
                myArray(3) = GetArrayIndex(0)
                Mod_1AllInfos(0) = Mod_IDArray(myArray.GetValue(3))
                Mod_1AllInfos(1) = Mod_NameArray(myArray.GetValue(3))
                Mod_1AllInfos(2) = Mod_InfoArray(myArray.GetValue(3))
                Mod_1AllInfos(3) = Mod_AutorArray(myArray.GetValue(3))
                Mod_1AllInfos(4) = Mod_SizeArray(myArray.GetValue(3))
                Mod_1AllInfos(5) = Mod_VersArray(myArray.GetValue(3))
                Mod_1AllInfos(6) = Mod_AwardArray(myArray.GetValue(3))
                Mod_1AllInfos(7) = Mod_TextArray(myArray.GetValue(3))
                Mod_1AllInfos(8) = Mod_DownArray(myArray.GetValue(3))
                Mod_1AllInfos(9) = Mod_RateArray(myArray.GetValue(3))
                Mod_1AllInfos(10) = Mod_AddsArray(myArray.GetValue(3))
                Mod_1AllInfos(11) = Mod_RequArray(myArray.GetValue(3))
            End If


            ' Slots 2, 3 and 4 take myArray(1), myArray(2) and myArray(0) in both modes, so a
            ' single selection leaves them on the previous random picks.
            Mod_2AllInfos(0) = Mod_IDArray(myArray.GetValue(1))
            Mod_2AllInfos(1) = Mod_NameArray(myArray.GetValue(1))
            Mod_2AllInfos(2) = Mod_InfoArray(myArray.GetValue(1))
            Mod_2AllInfos(3) = Mod_AutorArray(myArray.GetValue(1))
            Mod_2AllInfos(4) = Mod_SizeArray(myArray.GetValue(1))
            Mod_2AllInfos(5) = Mod_VersArray(myArray.GetValue(1))
            Mod_2AllInfos(6) = Mod_AwardArray(myArray.GetValue(1))
            Mod_2AllInfos(7) = Mod_TextArray(myArray.GetValue(1))
            Mod_2AllInfos(8) = Mod_DownArray(myArray.GetValue(1))
            Mod_2AllInfos(9) = Mod_RateArray(myArray.GetValue(1))
            Mod_2AllInfos(10) = Mod_AddsArray(myArray.GetValue(1))
            Mod_2AllInfos(11) = Mod_RequArray(myArray.GetValue(1))

            Mod_3AllInfos(0) = Mod_IDArray(myArray.GetValue(2))
            Mod_3AllInfos(1) = Mod_NameArray(myArray.GetValue(2))
            Mod_3AllInfos(2) = Mod_InfoArray(myArray.GetValue(2))
            Mod_3AllInfos(3) = Mod_AutorArray(myArray.GetValue(2))
            Mod_3AllInfos(4) = Mod_SizeArray(myArray.GetValue(2))
            Mod_3AllInfos(5) = Mod_VersArray(myArray.GetValue(2))
            Mod_3AllInfos(6) = Mod_AwardArray(myArray.GetValue(2))
            Mod_3AllInfos(7) = Mod_TextArray(myArray.GetValue(2))
            Mod_3AllInfos(8) = Mod_DownArray(myArray.GetValue(2))
            Mod_3AllInfos(9) = Mod_RateArray(myArray.GetValue(2))
            Mod_3AllInfos(10) = Mod_AddsArray(myArray.GetValue(2))
            Mod_3AllInfos(11) = Mod_RequArray(myArray.GetValue(2))

            Mod_4AllInfos(0) = Mod_IDArray(myArray.GetValue(0))
            Mod_4AllInfos(1) = Mod_NameArray(myArray.GetValue(0))
            Mod_4AllInfos(2) = Mod_InfoArray(myArray.GetValue(0))
            Mod_4AllInfos(3) = Mod_AutorArray(myArray.GetValue(0))
            Mod_4AllInfos(4) = Mod_SizeArray(myArray.GetValue(0))
            Mod_4AllInfos(5) = Mod_VersArray(myArray.GetValue(0))
            Mod_4AllInfos(6) = Mod_AwardArray(myArray.GetValue(0))
            Mod_4AllInfos(7) = Mod_TextArray(myArray.GetValue(0))
            Mod_4AllInfos(8) = Mod_DownArray(myArray.GetValue(0))
            Mod_4AllInfos(9) = Mod_RateArray(myArray.GetValue(0))
            Mod_4AllInfos(10) = Mod_AddsArray(myArray.GetValue(0))
            Mod_4AllInfos(11) = Mod_RequArray(myArray.GetValue(0))

            ModContentDownloader()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Puts the loading animation into all four boxes, then starts two download chains for a random
    ''' round, Pic1 followed by Pic3 and Pic2 followed by Pic4, each follow-up started from the
    ''' previous completion handler; a single selection starts only Pic1Single, whose handler
    ''' replaces all four images.
    ''' </summary>
    Private Sub ModContentDownloader()

        ModPreview1.Image = My.Resources.LoadingAnimation
        ModPreview2.Image = My.Resources.LoadingAnimation
        ModPreview3.Image = My.Resources.LoadingAnimation
        ModPreview4.Image = My.Resources.LoadingAnimation

        If ModListSelectedMod = 0 Then
            WebClientPic1_DownloadFile()
            WebClientPic2_DownloadFile()
        ElseIf ModListSelectedMod = 1 Then
            WebClientPic1Single_DownloadFile()
        End If
    End Sub
    ''' <summary>
    ''' Downloads slot 1's preview to the mods folder under LocalSettings, named by the slot's ID
    ''' plus .png, replacing an older copy. The overlay is disabled so the slot cannot be selected
    ''' while its image loads. While Downloaded_WebClientPic1 is still 1 nothing starts, so no
    ''' completion follows and Pic3 is not started from here either.
    ''' </summary>
    Private Sub WebClientPic1_DownloadFile()
        ModPreview1Over.Enabled = False
        If Downloaded_WebClientPic1 = 0 Then
            Dim address As New Uri(frmMain.ModSource & "mods/image/" & Mod_1AllInfos(0) & ".png") 'need to use URI object if URL has whitespaces
            Dim filePath As String = frmMain.LocalSettings & "/mods/" & Mod_1AllInfos(0) & ".png"
            WebClientPic1.DownloadFileAsync(address, filePath)
            On Error Resume Next
        End If
    End Sub

    ''' <summary>
    ''' Fires after success and failure alike; ModPreviewImage then returns Nothing for an
    ''' unreadable file, leaving the box empty. The overlay is re-enabled and the box shown only
    ''' while the panel is open, count 1. Setting the flag before LookIfNextButtonReady lets
    ''' whichever preview arrives fourth enable Next.
    ''' </summary>
    Private Sub WebClientPic1_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientPic1.DownloadFileCompleted
        If ModNoteClickCount = 1 Then
            ModPreview1Over.Enabled = True
            ModPreview1.Visible = True
        End If
        ModPreview1.Image = ModPreviewImage(Mod_1AllInfos(0))
        Downloaded_WebClientPic1 = 1
        ' Slot 3 starts only now, so each chain runs its two downloads one after the other on
        ' separate clients.
        WebClientPic3_DownloadFile()
        LookIfNextButtonReady()
    End Sub

    ''' <summary>
    ''' Slot 2 counterpart of WebClientPic1_DownloadFile; its completion starts slot 4.
    ''' </summary>
    Private Sub WebClientPic2_DownloadFile()
        ModPreview2Over.Enabled = False
        If Downloaded_WebClientPic2 = 0 Then
            Dim address As New Uri(frmMain.ModSource & "mods/image/" & Mod_2AllInfos(0) & ".png") 'need to use URI object if URL has whitespaces
            Dim filePath As String = frmMain.LocalSettings & "/mods/" & Mod_2AllInfos(0) & ".png"
            WebClientPic2.DownloadFileAsync(address, filePath)
            On Error Resume Next
        End If
    End Sub

    Private Sub WebClientPic2_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientPic2.DownloadFileCompleted
        If ModNoteClickCount = 1 Then
            ModPreview2Over.Enabled = True
            ModPreview2.Visible = True
        End If
        ModPreview2.Image = ModPreviewImage(Mod_2AllInfos(0))
        Downloaded_WebClientPic2 = 1
        WebClientPic4_DownloadFile()
        LookIfNextButtonReady()
    End Sub

    ''' <summary>
    ''' Slot 3 counterpart of WebClientPic1_DownloadFile, started only from the slot 1 completion
    ''' handler.
    ''' </summary>
    Private Sub WebClientPic3_DownloadFile()
        ModPreview3Over.Enabled = False
        If Downloaded_WebClientPic3 = 0 Then
            Dim address As New Uri(frmMain.ModSource & "mods/image/" & Mod_3AllInfos(0) & ".png") 'need to use URI object if URL has whitespaces
            Dim filePath As String = frmMain.LocalSettings & "/mods/" & Mod_3AllInfos(0) & ".png"
            WebClientPic3.DownloadFileAsync(address, filePath)
            On Error Resume Next
        End If
    End Sub

    ''' <summary>
    ''' Slot 3 ends its chain, so nothing further is started here.
    ''' </summary>
    Private Sub WebClientPic3_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientPic3.DownloadFileCompleted
        If ModNoteClickCount = 1 Then
            ModPreview3Over.Enabled = True
            ModPreview3.Visible = True
        End If
        ModPreview3.Image = ModPreviewImage(Mod_3AllInfos(0))
        Downloaded_WebClientPic3 = 1
        LookIfNextButtonReady()
    End Sub

    ''' <summary>
    ''' Slot 4 counterpart of WebClientPic1_DownloadFile, started only from the slot 2 completion
    ''' handler.
    ''' </summary>
    Private Sub WebClientPic4_DownloadFile()
        ModPreview4Over.Enabled = False
        If Downloaded_WebClientPic4 = 0 Then
            Dim address As New Uri(frmMain.ModSource & "mods/image/" & Mod_4AllInfos(0) & ".png") 'need to use URI object if URL has whitespaces
            Dim filePath As String = frmMain.LocalSettings & "/mods/" & Mod_4AllInfos(0) & ".png"
            WebClientPic4.DownloadFileAsync(address, filePath)
            On Error Resume Next
        End If
    End Sub

    ''' <summary>
    ''' Slot 4 ends the other chain, so only the readiness check follows.
    ''' </summary>
    Private Sub WebClientPic4_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientPic4.DownloadFileCompleted
        If ModNoteClickCount = 1 Then
            ModPreview4Over.Enabled = True
            ModPreview4.Visible = True
        End If
        ModPreview4.Image = ModPreviewImage(Mod_4AllInfos(0))
        Downloaded_WebClientPic4 = 1
        LookIfNextButtonReady()
    End Sub

    ''' <summary>
    ''' Single-mode preview download for the chosen mod, now in slot 1. Its own client means a
    ''' random-round transfer still running on WebClientPic1 does not block it; it shares the
    ''' Downloaded_WebClientPic1 flag and starts nothing while that is 1.
    ''' </summary>
    Private Sub WebClientPic1Single_DownloadFile()
        If Downloaded_WebClientPic1 = 0 Then
            Dim address As New Uri(frmMain.ModSource & "mods/image/" & Mod_1AllInfos(0) & ".png") 'need to use URI object if URL has whitespaces
            Dim filePath As String = frmMain.LocalSettings & "/mods/" & Mod_1AllInfos(0) & ".png"
            WebClientPic1Single.DownloadFileAsync(address, filePath)
            On Error Resume Next
        End If
    End Sub
    ''' <summary>
    ''' Completes a single selection: shows the chosen mod's image and details, hides slots 2 to 4
    ''' and switches the links panel to the single mode. Slots 2 to 4 get images reloaded from files
    ''' earlier rounds left on disk, or Nothing where none exists, because ModContentDownloader had
    ''' replaced all four with the loading animation.
    ''' </summary>
    Private Sub WebClientPic1Single_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClientPic1Single.DownloadFileCompleted
        If ModNoteClickCount = 1 Then
            ModPreview1Over.Enabled = True
            ModPreview1.Visible = True
        End If
        ModPreview1.Image = ModPreviewImage(Mod_1AllInfos(0))
        Downloaded_WebClientPic1 = 1


        ModPreview2.Image = ModPreviewImage(Mod_2AllInfos(0))
        ModPreview3.Image = ModPreviewImage(Mod_3AllInfos(0))
        ModPreview4.Image = ModPreviewImage(Mod_4AllInfos(0))

        ' The name label joins name and version with the version message, and its link opens field
        ' 2.
        ModsModNameLabel.Text = Mod_1AllInfos(1) & frmMain.MsgModsModVersion & Mod_1AllInfos(5)
        ModsModNameLabel.Links(0).LinkData = Mod_1AllInfos(2)
        ModsModAutorLabel.Text = frmMain.MsgModsModAutorLabel & Mod_1AllInfos(3)
        ModsModSizeLabel.Text = frmMain.MsgModsModSizeLabel & Mod_1AllInfos(4)
        ' Field 6 is compared numerically, so only an award value equal to 1 shows the award note;
        ' a non-numeric value raises an InvalidCastException at this comparison.
        If Mod_1AllInfos(6) = 1 Then
            ModsModInfosLabel.Visible = True
            ModsModInfosLabel.Text = frmMain.MsgModsModAwardLabel
        Else
            ModsModInfosLabel.Visible = False
        End If

        ' Builds one line from two parts, field 10 after the section text and field 11 after the
        ' required text, each replaced by the nothing message when empty or "0". Example: field 10
        ' "3" and field 11 "" give the section text, 3, then "  |  ", then the required text and
        ' the nothing message.
        ModsModRequiredLabel.Visible = True ' SetModPartners 
        Dim RequiredText As String = Nothing
        If Mod_1AllInfos(10) <> "" And Mod_1AllInfos(10) <> "0" Then
            RequiredText = frmMain.MsgModsModSectionLabel & " " & Mod_1AllInfos(10)
            ModsModRequiredLabel.Text = RequiredText
        ElseIf Mod_1AllInfos(10) = "" Or Mod_1AllInfos(10) = "0" Then
            RequiredText = frmMain.MsgModsModSectionLabel & " " & frmMain.MsgModsModRequiredNothingLabel
            ModsModRequiredLabel.Text = RequiredText
        End If

        If Mod_1AllInfos(11) <> "" And Mod_1AllInfos(11) <> "0" Then
            RequiredText = RequiredText & "  |  " & frmMain.MsgModsModRequiredLabel & " " & Mod_1AllInfos(11)
            ModsModRequiredLabel.Text = RequiredText
        ElseIf Mod_1AllInfos(11) = "" Or Mod_1AllInfos(11) = "0" Then
            RequiredText = RequiredText & "  |  " & frmMain.MsgModsModRequiredLabel & " " & frmMain.MsgModsModRequiredNothingLabel
            ModsModRequiredLabel.Text = RequiredText
        End If
        ModInfoExtendedButton.Text = Mod_1AllInfos(7)

        ' CountModNoteClicks in SelectedMod may have shown all four boxes again since the
        ' selection; hiding them here leaves only the chosen mod.
        ModPreview2.Visible = False : ModPreview2Over.Visible = False : ModPreview3.Visible = False : ModPreview3Over.Visible = False
        ModPreview4.Visible = False : ModPreview4Over.Visible = False

        ' Reset at once because a single selection never reaches LookIfNextButtonReady, and a
        ' later selection would otherwise find the flag set and start no download.
        Downloaded_WebClientPic1 = 0
        ModMaskLinksPanelSelect()
    End Sub

    ''' <summary>
    ''' A mod's preview image as downloaded to the mods folder, copied so that the file stays free
    ''' for the next download; Nothing where the download left no image, as for an image missing on
    ''' the server.
    ''' </summary>
    Private Function ModPreviewImage(ByVal ModID As String) As Image
        Try
            Using Downloaded As New Bitmap(frmMain.LocalSettings & "/mods/" & ModID & ".png")
                Return New Bitmap(Downloaded)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Enables Next and all four overlays only once every preview of the round has reported, then
    ''' clears the four flags so the next round's downloads can start. Example: with Pic1, Pic2 and
    ''' Pic3 done nothing happens until Pic4's handler calls in and finds all four at 1. The Refresh
    ''' calls repaint the boxes at once.
    ''' </summary>
    Private Sub LookIfNextButtonReady()
        If Downloaded_WebClientPic1 = 1 And Downloaded_WebClientPic2 = 1 Then
            If Downloaded_WebClientPic3 = 1 And Downloaded_WebClientPic4 = 1 Then
                ModPreview1Over.Enabled = True
                ModPreview2Over.Enabled = True
                ModPreview3Over.Enabled = True
                ModPreview4Over.Enabled = True

                ModPreview1Over.Refresh() : ModPreview1.Refresh() : ModPreview2Over.Refresh() : ModPreview2.Refresh()
                ModPreview3Over.Refresh() : ModPreview3.Refresh() : ModPreview4Over.Refresh() : ModPreview4.Refresh()
                Downloaded_WebClientPic1 = 0
                Downloaded_WebClientPic2 = 0
                Downloaded_WebClientPic3 = 0
                Downloaded_WebClientPic4 = 0
                ModNextButton.Enabled = True

            End If
        End If
    End Sub
    ''' <summary>
    ''' Starts a new random round: clears each slot selection, shows the four boxes and overlays
    ''' again and restarts at ModLoadingEntrys, which re-counts the file, picks four new blocks and
    ''' downloads their previews. The local mods.txt is reused without asking the server, and Next
    ''' stays disabled until LookIfNextButtonReady sees all four previews.
    ''' </summary>
    Private Sub ModNextButton_Click(sender As System.Object, e As System.EventArgs) Handles ModNextButton.Click
        ModInfoTextExpand = 0 : ModNextButton.Enabled = False : ModsModRequiredLabel.Visible = False
        ModsModInfosLabel.Visible = False

        ModInfoExtendedButton.Visible = False
        Mod1Var = 0 : Mod2Var = 0 : Mod3Var = 0 : Mod4Var = 0
        ModPreview1.Visible = True : ModPreview1Over.Visible = True : ModPreview2.Visible = True
        ModPreview2Over.Visible = True : ModPreview3.Visible = True : ModPreview3Over.Visible = True
        ModPreview4.Visible = True : ModPreview4Over.Visible = True
        ModListSelectedMod = 0
        ModLoadingEntrys()
    End Sub

    ''' <summary>
    ''' Fills the detail labels at once, then SelectedMod reloads this mod into slot 1 in the single
    ''' mode. The numeric ID check keeps a slot whose ID is below 1 from being selected.
    ''' </summary>
    Private Sub ModPreview1Over_Click(sender As System.Object, e As System.EventArgs) Handles ModPreview1Over.Click
        If Mod_1AllInfos(0) >= 1 Then
            ModsModNameLabel.Text = Mod_1AllInfos(1) & frmMain.MsgModsModVersion & Mod_1AllInfos(5)
            ModsModNameLabel.Links(0).LinkData = Mod_1AllInfos(2)
            ModsModAutorLabel.Text = frmMain.MsgModsModAutorLabel & Mod_1AllInfos(3)
            ModsModSizeLabel.Text = frmMain.MsgModsModSizeLabel & Mod_1AllInfos(4)
            ModInfoButton.Text = Mod_1AllInfos(7)
            ModListSelectedMod = 1
            Mod1Var = 1
            SelectedMod()
        End If
    End Sub
    ''' <summary>
    ''' Slot 2 counterpart of ModPreview1Over_Click.
    ''' </summary>
    Private Sub ModPreview2Over_Click(sender As System.Object, e As System.EventArgs) Handles ModPreview2Over.Click
        If Mod_2AllInfos(0) >= 1 Then
            ModsModNameLabel.Text = Mod_2AllInfos(1) & frmMain.MsgModsModVersion & Mod_2AllInfos(5)
            ModsModNameLabel.Links(0).LinkData = Mod_2AllInfos(2)
            ModsModAutorLabel.Text = frmMain.MsgModsModAutorLabel & Mod_2AllInfos(3)
            ModsModSizeLabel.Text = frmMain.MsgModsModSizeLabel & Mod_2AllInfos(4)
            ModInfoButton.Text = Mod_2AllInfos(7)
            ModListSelectedMod = 1
            Mod2Var = 1
            SelectedMod()
        End If
    End Sub
    ''' <summary>
    ''' Slot 3 counterpart of ModPreview1Over_Click.
    ''' </summary>
    Private Sub ModPreview3Over_Click(sender As System.Object, e As System.EventArgs) Handles ModPreview3Over.Click
        If Mod_3AllInfos(0) >= 1 Then
            ModsModNameLabel.Text = Mod_3AllInfos(1) & frmMain.MsgModsModVersion & Mod_3AllInfos(5)
            ModsModNameLabel.Links(0).LinkData = Mod_3AllInfos(2)
            ModsModAutorLabel.Text = frmMain.MsgModsModAutorLabel & Mod_3AllInfos(3)
            ModsModSizeLabel.Text = frmMain.MsgModsModSizeLabel & Mod_3AllInfos(4)
            ModInfoButton.Text = Mod_3AllInfos(7)
            ModListSelectedMod = 1
            Mod3Var = 1
            SelectedMod()
        End If
    End Sub
    ''' <summary>
    ''' Slot 4 counterpart of ModPreview1Over_Click.
    ''' </summary>
    Private Sub ModPreview4Over_Click(sender As System.Object, e As System.EventArgs) Handles ModPreview4Over.Click
        If Mod_4AllInfos(0) >= 1 Then
            ModsModNameLabel.Text = Mod_4AllInfos(1) & frmMain.MsgModsModVersion & Mod_4AllInfos(5)
            ModsModNameLabel.Links(0).LinkData = Mod_4AllInfos(2)
            ModsModAutorLabel.Text = frmMain.MsgModsModAutorLabel & Mod_4AllInfos(3)
            ModsModSizeLabel.Text = frmMain.MsgModsModSizeLabel & Mod_4AllInfos(4)
            ModInfoButton.Text = Mod_4AllInfos(7)

            ModListSelectedMod = 1
            Mod4Var = 1
            SelectedMod()
        End If
    End Sub
    ''' <summary>
    ''' Shows the links panel and matches it to the mode: the random mode shows ModInfoButton, sizes
    ''' frmMain.ModAwardPanel to 153 by 13 and sets ModInfoTextExpand to 1; the single mode uses 196
    ''' by 13, the size each reset in this class restores, hides ModInfoButton and shows
    ''' ModInfoExtendedButton, which carries field 7.
    ''' </summary>
    Private Sub ModMaskLinksPanelSelect()
        ModMaskLinksPanel.Visible = True
        If ModListSelectedMod = 0 Then
            frmMain.ModAwardPanel.Size = New Size(153, 13)
            ModInfoTextExpand = 1
            ModInfoButton.Visible = True
            ModInfoButton.BringToFront()
        ElseIf ModListSelectedMod = 1 Then
            frmMain.ModAwardPanel.Size = New Size(196, 13)
            ModInfoButton.Visible = False
            ModInfoExtendedButton.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Turns the slot marked 1 into a single selection, checked in order 1 to 4 so the lowest
    ''' marked slot wins if a click left several at 1. It passes that slot's ID field as the block
    ''' index to ModLoadingContent, whose single branch starts Pic1Single; with the panel open,
    ''' CountModNoteClicks then shows all four boxes until the Pic1Single completion hides slots 2
    ''' to 4.
    ''' </summary>
    Private Sub SelectedMod()
        ModPreview2.Visible = False : ModPreview2Over.Visible = False : ModPreview3.Visible = False : ModPreview3Over.Visible = False
        ModPreview4.Visible = False : ModPreview4Over.Visible = False
        If Mod1Var = 1 Then
            GetArrayIndex(0) = Mod_1AllInfos(0)
            ModListSelectedMod = 1
            ModLoadingContent()
            ModInfoTextExpand = 0
            CountModNoteClicks()
        ElseIf Mod2Var = 1 Then
            GetArrayIndex(0) = Mod_2AllInfos(0)
            ModListSelectedMod = 1
            ModLoadingContent()
            ModInfoTextExpand = 0
            CountModNoteClicks()
        ElseIf Mod3Var = 1 Then
            GetArrayIndex(0) = Mod_3AllInfos(0)
            ModListSelectedMod = 1
            ModLoadingContent()
            ModInfoTextExpand = 0
            CountModNoteClicks()
        ElseIf Mod4Var = 1 Then
            GetArrayIndex(0) = Mod_4AllInfos(0)
            ModListSelectedMod = 1
            ModLoadingContent()
            ModInfoTextExpand = 0
            CountModNoteClicks()
        End If
    End Sub
    ''' <summary>
    ''' Loads the named mod as a single selection, Array.IndexOf mapping the name to its block index
    ''' in Mod_PubNameArray, and forces the panel open by setting the count to 1. All slot
    ''' selections are cleared, so the info and download buttons act only after an overlay has been
    ''' hovered or clicked again.
    ''' </summary>
    Private Sub ModComboBox_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles ModComboBox.SelectedValueChanged
        ModPreview2.Visible = False : ModPreview2Over.Visible = False : ModPreview3.Visible = False : ModPreview3Over.Visible = False
        ModPreview4.Visible = False : ModPreview4Over.Visible = False

        ModListSelectedModIndex = ModComboBox.SelectedItem
        GetArrayIndex(0) = Array.IndexOf(Mod_PubNameArray, ModListSelectedModIndex)
        ModListSelectedMod = 1
        ModLoadingContent()
        Mod1Var = 0 : Mod2Var = 0 : Mod3Var = 0 : Mod4Var = 0
        ModNoteClickCount = 1 : ModInfoTextExpand = 0
        CountModNoteClicks()
    End Sub
    ''' <summary>
    ''' Reveals the overlay over the box, choosing the award frame when field 6 equals 1; the
    ''' overlay's own handlers take over from there.
    ''' </summary>
    Private Sub ModPreview1_MouseMove(sender As Object, e As System.EventArgs) Handles ModPreview1.MouseMove
        If Mod_1AllInfos(6) = 1 Then
            ModPreview1Over.Image = My.Resources.ModPreviewOverAward
            ModPreview1Over.Visible = True
            ModPreview1Over.BringToFront()
        Else
            ModPreview1Over.Image = My.Resources.ModPreviewOver
            ModPreview1Over.Visible = True
            ModPreview1Over.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Slot 2 counterpart of ModPreview1_MouseMove.
    ''' </summary>
    Private Sub ModPreview2_MouseMove(sender As Object, e As System.EventArgs) Handles ModPreview2.MouseMove
        If Mod_2AllInfos(6) = 1 Then
            ModPreview2Over.Image = My.Resources.ModPreviewOverAward
            ModPreview2Over.Visible = True
            ModPreview2Over.BringToFront()
        Else
            ModPreview2Over.Image = My.Resources.ModPreviewOver
            ModPreview2Over.Visible = True
            ModPreview2Over.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Slot 3 counterpart of ModPreview1_MouseMove.
    ''' </summary>
    Private Sub ModPreview3_MouseMove(sender As Object, e As System.EventArgs) Handles ModPreview3.MouseMove
        If Mod_3AllInfos(6) = 1 Then
            ModPreview3Over.Image = My.Resources.ModPreviewOverAward
            ModPreview3Over.Visible = True
            ModPreview3Over.BringToFront()
        Else
            ModPreview3Over.Image = My.Resources.ModPreviewOver
            ModPreview3Over.Visible = True
            ModPreview3Over.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Slot 4 counterpart of ModPreview1_MouseMove.
    ''' </summary>
    Private Sub ModPreview4_MouseMove(sender As Object, e As System.EventArgs) Handles ModPreview4.MouseMove
        If Mod_4AllInfos(6) = 1 Then
            ModPreview4Over.Image = My.Resources.ModPreviewOverAward
            ModPreview4Over.Visible = True
            ModPreview4Over.BringToFront()
        Else
            ModPreview4Over.Image = My.Resources.ModPreviewOver
            ModPreview4Over.Visible = True
            ModPreview4Over.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Shows the slot's details and makes it the selected slot; the Mod1Var = 0 test keeps repeated
    ''' mouse moves from rewriting the labels on each event. The overlay is then made a child of the
    ''' preview box at (-1, -1), one pixel up and left of its corner, so its transparent back colour
    ''' shows the preview image through.
    ''' </summary>
    Private Sub ModPreview1Over_MouseMove(sender As Object, e As System.EventArgs) Handles ModPreview1Over.MouseMove
        If (Mod_1AllInfos(0) >= 1 And Mod1Var = 0) Then
            ModsModNameLabel.Text = Mod_1AllInfos(1) & frmMain.MsgModsModVersion & Mod_1AllInfos(5)
            ModsModNameLabel.Links(0).LinkData = Mod_1AllInfos(2)
            ModsModAutorLabel.Text = frmMain.MsgModsModAutorLabel & Mod_1AllInfos(3)
            ModsModSizeLabel.Text = frmMain.MsgModsModSizeLabel & Mod_1AllInfos(4)
            ModInfoButton.Text = Mod_1AllInfos(7)
            Mod1Var = 1 : Mod2Var = 0 : Mod3Var = 0 : Mod4Var = 0 : ModMaskLinksPanelSelect()
        End If
        If Mod_1AllInfos(6) = 1 Then
            ModPreview1Over.Image = My.Resources.ModPreviewOverAward
            ModPreview1Over.Parent = ModPreview1
            ModPreview1Over.BackColor = Color.Transparent
            ModPreview1Over.Location = New Point(-1, -1)
        Else
            ModPreview1Over.Image = My.Resources.ModPreviewOver
            ModPreview1Over.Parent = ModPreview1
            ModPreview1Over.BackColor = Color.Transparent
            ModPreview1Over.Location = New Point(-1, -1)
        End If
    End Sub
    ''' <summary>
    ''' Clearing the image hides the frame, while the selection made on hover stays in Mod1Var.
    ''' </summary>
    Private Sub ModPreview1Over_MouseLeave(sender As Object, e As System.EventArgs) Handles ModPreview1Over.MouseLeave
        ModPreview1Over.Image = Nothing
        ModPreview1Over.Parent = ModPreview1
    End Sub
    ''' <summary>
    ''' Slot 2 counterpart of ModPreview1Over_MouseMove; it clears the other three selections.
    ''' </summary>
    Private Sub ModPreview2Over_MouseMove(sender As Object, e As System.EventArgs) Handles ModPreview2Over.MouseMove
        If (Mod_2AllInfos(0) >= 1 And Mod2Var = 0) Then
            ModsModNameLabel.Text = Mod_2AllInfos(1) & frmMain.MsgModsModVersion & Mod_2AllInfos(5)
            ModsModNameLabel.Links(0).LinkData = Mod_2AllInfos(2)
            ModsModAutorLabel.Text = frmMain.MsgModsModAutorLabel & Mod_2AllInfos(3)
            ModsModSizeLabel.Text = frmMain.MsgModsModSizeLabel & Mod_2AllInfos(4)
            ModInfoButton.Text = Mod_2AllInfos(7)
            Mod1Var = 0 : Mod2Var = 1 : Mod3Var = 0 : Mod4Var = 0 : ModMaskLinksPanelSelect()
        End If

        If Mod_2AllInfos(6) = 1 Then
            ModPreview2Over.Image = My.Resources.ModPreviewOverAward
            ModPreview2Over.Parent = ModPreview2
            ModPreview2Over.BackColor = Color.Transparent
            ModPreview2Over.Location = New Point(-1, -1)
        Else
            ModPreview2Over.Image = My.Resources.ModPreviewOver
            ModPreview2Over.Parent = ModPreview2
            ModPreview2Over.BackColor = Color.Transparent
            ModPreview2Over.Location = New Point(-1, -1)
        End If
    End Sub
    Private Sub ModPreview2Over_MouseLeave(sender As Object, e As System.EventArgs) Handles ModPreview2Over.MouseLeave
        ModPreview2Over.Image = Nothing : ModPreview2Over.Parent = ModPreview2
    End Sub
    ''' <summary>
    ''' Slot 3 counterpart of ModPreview1Over_MouseMove; it clears the other three selections.
    ''' </summary>
    Private Sub ModPreview3Over_MouseMove(sender As Object, e As System.EventArgs) Handles ModPreview3Over.MouseMove
        If (Mod_3AllInfos(0) >= 1 And Mod3Var = 0) Then
            ModsModNameLabel.Text = Mod_3AllInfos(1) & frmMain.MsgModsModVersion & Mod_3AllInfos(5)
            ModsModNameLabel.Links(0).LinkData = Mod_3AllInfos(2)
            ModsModAutorLabel.Text = frmMain.MsgModsModAutorLabel & Mod_3AllInfos(3)
            ModsModSizeLabel.Text = frmMain.MsgModsModSizeLabel & Mod_3AllInfos(4)
            ModInfoButton.Text = Mod_3AllInfos(7)
            Mod1Var = 0 : Mod2Var = 0 : Mod3Var = 1 : Mod4Var = 0 : ModMaskLinksPanelSelect()
        End If
        If Mod_3AllInfos(6) = 1 Then
            ModPreview3Over.Image = My.Resources.ModPreviewOverAward
            ModPreview3Over.Parent = ModPreview3
            ModPreview3Over.BackColor = Color.Transparent
            ModPreview3Over.Location = New Point(-1, -1)
        Else
            ModPreview3Over.Image = My.Resources.ModPreviewOver
            ModPreview3Over.Parent = ModPreview3
            ModPreview3Over.BackColor = Color.Transparent
            ModPreview3Over.Location = New Point(-1, -1)
        End If
    End Sub
    Private Sub ModPreview3Over_MouseLeave(sender As Object, e As System.EventArgs) Handles ModPreview3Over.MouseLeave
        ModPreview3Over.Image = Nothing : ModPreview3Over.Parent = ModPreview3
    End Sub
    ''' <summary>
    ''' Slot 4 counterpart of ModPreview1Over_MouseMove; it clears the other three selections.
    ''' </summary>
    Private Sub ModPreview4Over_MouseMove(sender As Object, e As System.EventArgs) Handles ModPreview4Over.MouseMove
        If (Mod_4AllInfos(0) >= 1 And Mod4Var = 0) Then
            ModsModNameLabel.Text = Mod_4AllInfos(1) & frmMain.MsgModsModVersion & Mod_4AllInfos(5)
            ModsModNameLabel.Links(0).LinkData = Mod_4AllInfos(2)
            ModsModAutorLabel.Text = frmMain.MsgModsModAutorLabel & Mod_4AllInfos(3)
            ModsModSizeLabel.Text = frmMain.MsgModsModSizeLabel & Mod_4AllInfos(4)
            ModInfoButton.Text = Mod_4AllInfos(7)
            Mod1Var = 0 : Mod2Var = 0 : Mod3Var = 0 : Mod4Var = 1 : ModMaskLinksPanelSelect()
        End If
        If Mod_4AllInfos(6) = 1 Then
            ModPreview4Over.Image = My.Resources.ModPreviewOverAward
            ModPreview4Over.Parent = ModPreview4
            ModPreview4Over.BackColor = Color.Transparent
            ModPreview4Over.Location = New Point(-1, -1)
        Else
            ModPreview4Over.Image = My.Resources.ModPreviewOver
            ModPreview4Over.Parent = ModPreview4
            ModPreview4Over.BackColor = Color.Transparent
            ModPreview4Over.Location = New Point(-1, -1)
        End If
    End Sub

    Private Sub ModPreview4Over_MouseLeave(sender As Object, e As System.EventArgs) Handles ModPreview4Over.MouseLeave
        ModPreview4Over.Image = Nothing : ModPreview4Over.Parent = ModPreview4
    End Sub

    ''' <summary>
    ''' While the panel is closed, moving over the note shows the mask in its hover look; once open,
    ''' the mask image set by CountModNoteClicks stays.
    ''' </summary>
    Private Sub ModNote_MouseMove(sender As Object, e As System.EventArgs) Handles ModNote.MouseMove
        ModNote.Image = My.Resources.ModPicLabelOver
        ModSymbol.Image = My.Resources.PicModOver
        If ModNoteClickCount = 0 Then
            ModMaskBackSubImage.Image = My.Resources.ModPicMaskOver
        End If
    End Sub
    ''' <summary>
    ''' Hovering long enough opens a closed panel by moving the count from 0 to 1, the same step a
    ''' click takes. Example: a hover opens it, 0 to 1, and a click afterwards moves the count to 2,
    ''' which CountModNoteClicks turns into closing and a reset to 0.
    ''' </summary>
    Private Sub ModNote_MouseHover(sender As Object, e As System.EventArgs) Handles ModNote.MouseHover
        If ModNoteClickCount = 0 Then
            ModSymbol.Image = My.Resources.PicModOver
            ModNoteClickCount = ModNoteClickCount + 1
            CountModNoteClicks()
        End If
    End Sub
    ''' <summary>
    ''' Restores the normal images; the mask returns to closed only if the panel was not opened
    ''' meanwhile.
    ''' </summary>
    Private Sub ModNote_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModNote.MouseLeave
        ModNote.Image = My.Resources.ModPicLabel
        ModSymbol.Image = My.Resources.PicMod
        If ModNoteClickCount = 0 Then
            ModMaskBackSubImage.Image = My.Resources.ModPicMaskClosed
        End If
    End Sub

    ''' <summary>
    ''' ModSymbol mirrors ModNote in all three mouse handlers, so either control opens and closes
    ''' the panel.
    ''' </summary>
    Private Sub ModSymbol_MouseMove(sender As Object, e As System.EventArgs) Handles ModSymbol.MouseMove
        ModSymbol.Image = My.Resources.PicModOver
        ModNote.Image = My.Resources.ModPicLabelOver
        If ModNoteClickCount = 0 Then
            ModMaskBackSubImage.Image = My.Resources.ModPicMaskOver
        End If
    End Sub
    Private Sub ModSymbol_MouseHover(sender As Object, e As System.EventArgs) Handles ModSymbol.MouseHover
        If ModNoteClickCount = 0 Then
            ModSymbol.Image = My.Resources.PicModOver
            ModNoteClickCount = ModNoteClickCount + 1
            CountModNoteClicks()
        End If
    End Sub
    Private Sub ModSymbol_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModSymbol.MouseLeave
        ModNote.Image = My.Resources.ModPicLabel
        ModSymbol.Image = My.Resources.PicMod
        If ModNoteClickCount = 0 Then
            ModMaskBackSubImage.Image = My.Resources.ModPicMaskClosed
        End If

    End Sub
    ''' <summary>
    ''' Applies the panel state for the current count: 1 opens the panel with the four previews and
    ''' Next; 2 closes it, hides each mod control, clears all selections and sets the count back to
    ''' 0 so the next hover or click opens it again. Any other count, 0 included, changes nothing.
    ''' </summary>
    Private Sub CountModNoteClicks()
        Select Case ModNoteClickCount
            Case 1 'Klicks: 0
                ModMaskBackSubImage.Image = My.Resources.ModPicMask
                ModPreview1.Visible = True
                ModPreview2.Visible = True
                ModPreview3.Visible = True
                ModPreview4.Visible = True
                ModNextButton.Visible = True
                ModMaskUserPanel.Visible = False
            Case 2 'Klicks: 1
                ModsModRequiredLabel.Visible = False
                ModsModInfosLabel.Visible = False
                ModInfoExtendedButton.Visible = False
                ModMaskBackSubImage.Image = My.Resources.ModPicMaskClosed
                ModListSelectedMod = 0
                ModPreview1.Visible = False
                ModPreview2.Visible = False
                ModPreview3.Visible = False
                ModPreview4.Visible = False
                ModPreview1Over.Visible = False
                ModPreview2Over.Visible = False
                ModPreview3Over.Visible = False
                ModPreview4Over.Visible = False
                ModNextButton.Visible = False
                ModMaskUserPanel.Visible = True
                frmMain.ModAwardPanel.Size = New Size(196, 13)
                ModMaskLinksPanel.Visible = False
                ModInfoButton.Visible = False

                Mod1Var = 0 : Mod2Var = 0 : Mod3Var = 0 : Mod4Var = 0 : ModInfoTextExpand = 0 : ModNoteClickCount = 0
        End Select
    End Sub
    ''' <summary>
    ''' Each click advances the count by one; CountModNoteClicks decides whether that opens or
    ''' closes the panel.
    ''' </summary>
    Private Sub ModSymbol_MouseClick(sender As Object, e As System.EventArgs) Handles ModSymbol.MouseClick
        ModNoteClickCount = ModNoteClickCount + 1
        CountModNoteClicks()
    End Sub
    Private Sub ModNote_MouseClick(sender As Object, e As System.EventArgs) Handles ModNote.MouseClick
        ModNoteClickCount = ModNoteClickCount + 1
        CountModNoteClicks()
    End Sub
    Private Sub ModNextButton_MouseEnter(sender As Object, e As System.EventArgs) Handles ModNextButton.MouseEnter
        ModNextButton.Image = My.Resources.ModNextOver
    End Sub
    Private Sub ModNextButton_MouseLeave(sender As Object, e As System.EventArgs) Handles ModNextButton.MouseLeave
        ModNextButton.Image = My.Resources.ModNext
    End Sub
    ''' <summary>
    ''' Only changes the button's picture and collapses the links panel; the new round itself is
    ''' started by ModNextButton_Click.
    ''' </summary>
    Private Sub ModNextButton_MouseClick(sender As Object, e As System.EventArgs) Handles ModNextButton.MouseClick
        ModNextButton.Image = My.Resources.ModNextClick
        frmMain.ModAwardPanel.Size = New Size(196, 13)
        ModInfoTextExpand = 0
        ModMaskLinksPanel.Visible = False : ModInfoButton.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the link stored for the mod shown, its field 2, through the shell's default handler.
    ''' </summary>
    Private Sub ModNameLabel_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ModsModNameLabel.LinkClicked
        System.Diagnostics.Process.Start(ModsModNameLabel.Links(0).LinkData)
    End Sub
    Private Sub ModsModWikiButton_Click(sender As System.Object, e As System.EventArgs) Handles ModsModWikiButton.Click
        System.Diagnostics.Process.Start(frmMain.MsgModsModWikiURL)
    End Sub
    Private Sub ModButton4_Click(sender As System.Object, e As System.EventArgs) Handles ModsOwnModButton.Click
        FormMod.Show()
    End Sub
    Private Sub ButtonModListe_Click(sender As System.Object, e As System.EventArgs) Handles ModsModListButton.Click
        System.Diagnostics.Process.Start(frmMain.MsgModsModListURL)
    End Sub
    ''' <summary>
    ''' Stores the pointer position relative to MaskModBackImage and updates the tooltip and award
    ''' link look for the region under it. The ToString values turn back into Integer on assignment.
    ''' </summary>
    Private Sub MaskModBackImage_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MaskModBackImage.MouseMove
        PicMouseLocationX = e.X.ToString
        PicMouseLocationY = e.Y.ToString
        MaskModBackImageNote()
    End Sub
    ''' <summary>
    ''' On a move the control's own Location is written into the pointer fields and the hotspot test
    ''' runs again.
    ''' </summary>
    Private Sub MaskModBackImage_Move(sender As Object, e As System.EventArgs) Handles MaskModBackImage.Move
        PicMouseLocationX = Me.Location.X.ToString
        PicMouseLocationY = Me.Location.Y.ToString
        MaskModBackImageNote()
    End Sub
    Private Sub MaskModBackImage_Leave(sender As Object, e As System.EventArgs) Handles MaskModBackImage.MouseLeave
        frmMain.ModAwardLink.LinkVisited = False
    End Sub
    ''' <summary>
    ''' This handler and ModAwardPanel_MouseMove are both wired to the same
    ''' MaskModBackImage.MouseMove event and both set the visited look of frmMain.ModAwardLink.
    ''' </summary>
    Private Sub MaskModBackImage_MouseMove(sender As Object, e As System.EventArgs) Handles MaskModBackImage.MouseMove
        frmMain.ModAwardLink.LinkVisited = True
    End Sub
    Private Sub ModAwardPanel_MouseMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskModBackImage.MouseMove
        frmMain.ModAwardLink.LinkVisited = True
    End Sub
    ''' <summary>
    ''' Splits the background image into two hotspots by the last stored position: below y 190 and
    ''' left of x 220 is the award region, above y 190 and left of x 190 the map region. Examples:
    ''' (100, 200) award, (100, 100) map, (200, 100) or (230, 200) neither, and y exactly 190
    ''' neither. Only the two regions set a tooltip, so the last one set stays outside them.
    ''' </summary>
    Private Sub MaskModBackImageNote()
        If PicMouseLocationY > 190 And PicMouseLocationX < 220 Then
            frmMain.ToolTip1.SetToolTip(MaskModBackImage, frmMain.MsgToolTipRaldaTecModAward)
            frmMain.ModAwardLink.LinkVisited = True
        ElseIf PicMouseLocationY < 190 And PicMouseLocationX < 190 Then
            frmMain.ToolTip1.SetToolTip(MaskModBackImage, frmMain.MsgToolTipModMap)
            frmMain.ModAwardLink.LinkVisited = False
        Else
            frmMain.ModAwardLink.LinkVisited = False
        End If
    End Sub
    ''' <summary>
    ''' Uses the same regions as MaskModBackImageNote; a click outside both does nothing.
    ''' </summary>
    Private Sub MaskModBackImage_Click(sender As System.Object, e As System.EventArgs) Handles MaskModBackImage.Click
        If PicMouseLocationY > 190 And PicMouseLocationX < 220 Then
            System.Diagnostics.Process.Start(frmMain.MsgModAwardURL)
        ElseIf PicMouseLocationY < 190 And PicMouseLocationX < 190 Then
            System.Diagnostics.Process.Start(frmMain.MsgModMapURL)
        Else
        End If
    End Sub
    ''' <summary>
    ''' Opens the info link of the first slot, in order 1 to 4, marked 1 and holding an ID of 1 or
    ''' more; while a slot downloads it is marked 2 and is skipped.
    ''' </summary>
    Private Sub ModInfoButton_Click(sender As System.Object, e As System.EventArgs) Handles ModInfoButton.Click

        If Mod_1AllInfos(0) >= 1 And Mod1Var = 1 Then
            System.Diagnostics.Process.Start(Mod_1AllInfos(2))
        ElseIf Mod_2AllInfos(0) >= 1 And Mod2Var = 1 Then
            System.Diagnostics.Process.Start(Mod_2AllInfos(2))
        ElseIf Mod_3AllInfos(0) >= 1 And Mod3Var = 1 Then
            System.Diagnostics.Process.Start(Mod_3AllInfos(2))
        ElseIf Mod_4AllInfos(0) >= 1 And Mod4Var = 1 Then
            System.Diagnostics.Process.Start(Mod_4AllInfos(2))
        Else
        End If
    End Sub
    ''' <summary>
    ''' Downloads the selected mod's program and runs it when complete; refused while
    ''' frmMain.UpdateState is 1 or 5, and nothing happens when no slot is marked 1. Marking the
    ''' slot 2 tells the progress handler whose name to show. Example: a slot with ID 7, name Foo
    ''' and version 1.2 loads mods/load/7.exe into the mods folder under LocalSettings as "Foo
    ''' 1.2.exe".
    ''' </summary>
    Private Sub ModDownloadButton_Click(sender As System.Object, e As System.EventArgs) Handles ModsModDownloadButton.Click
        If frmMain.UpdateState <> 1 And frmMain.UpdateState <> 5 Then
            If Mod1Var = 1 Then
                ' Disabled for the whole transfer, since WebClient2 runs one download at a time;
                ' the completion handler enables it again.
                ModsModDownloadButton.Enabled = False
                Dim address As New Uri(frmMain.ModSource & "mods/load/" & Mod_1AllInfos(0) & ".exe") 'need to use URI object if URL has whitespaces
                Dim filePath As String = frmMain.LocalSettings & "/mods/" & Mod_1AllInfos(1) & " " & Mod_1AllInfos(5) & ".exe"
                WebClient2.DownloadFileAsync(address, filePath)
                ModFileOpenPath = filePath
                ModFileSourcePath = address
                Mod1Var = 2
            ElseIf Mod2Var = 1 Then
                ModsModDownloadButton.Enabled = False
                Dim address As New Uri(frmMain.ModSource & "mods/load/" & Mod_2AllInfos(0) & ".exe") 'need to use URI object if URL has whitespaces
                Dim filePath As String = frmMain.LocalSettings & "/mods/" & Mod_2AllInfos(1) & " " & Mod_2AllInfos(5) & ".exe"
                WebClient2.DownloadFileAsync(address, filePath)
                ModFileOpenPath = filePath
                ModFileSourcePath = address
                Mod2Var = 2
            ElseIf Mod3Var = 1 Then
                ModsModDownloadButton.Enabled = False
                Dim address As New Uri(frmMain.ModSource & "mods/load/" & Mod_3AllInfos(0) & ".exe") 'need to use URI object if URL has whitespaces
                Dim filePath As String = frmMain.LocalSettings & "/mods/" & Mod_3AllInfos(1) & " " & Mod_3AllInfos(5) & ".exe"
                WebClient2.DownloadFileAsync(address, filePath)
                ModFileOpenPath = filePath
                ModFileSourcePath = address
                Mod3Var = 2
            ElseIf Mod4Var = 1 Then
                ModsModDownloadButton.Enabled = False
                Dim address As New Uri(frmMain.ModSource & "mods/load/" & Mod_4AllInfos(0) & ".exe") 'need to use URI object if URL has whitespaces
                Dim filePath As String = frmMain.LocalSettings & "/mods/" & Mod_4AllInfos(1) & " " & Mod_4AllInfos(5) & ".exe"
                WebClient2.DownloadFileAsync(address, filePath)
                ModFileOpenPath = filePath
                ModFileSourcePath = address
                Mod4Var = 2
            Else
            End If
        Else
            MessageBox.Show(frmMain.MsgModsDownloadWhileUpdate)
        End If

    End Sub
    ''' <summary>
    ''' Shows progress on the button, on frmMain.ProgressBar1 and in a text naming the slot marked
    ''' 2. Kilobytes are bytes divided by 1024 with up to two decimals: 1536 bytes show as 1.5 and
    ''' 2048 as 2.
    ''' </summary>
    Private Sub WebClient2_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WebClient2.DownloadProgressChanged
        frmMain.LabelShowPercent.Visible = True
        ModsModDownloadButton.Text = e.ProgressPercentage & frmMain.MsgModsModPercent
        frmMain.ProgressBar1.Value = e.ProgressPercentage
        If Mod1Var = 2 Then
            frmMain.LabelShowPercent.Text = Mod_1AllInfos(1) & frmMain.MsgModsModLoading & (e.BytesReceived / 1024).ToString("0.##") & "/" & (e.TotalBytesToReceive / 1024).ToString("0.##") & " KB"
        ElseIf Mod2Var = 2 Then
            frmMain.LabelShowPercent.Text = Mod_2AllInfos(1) & frmMain.MsgModsModLoading & (e.BytesReceived / 1024).ToString("0.##") & "/" & (e.TotalBytesToReceive / 1024).ToString("0.##") & " KB"
        ElseIf Mod3Var = 2 Then
            frmMain.LabelShowPercent.Text = Mod_3AllInfos(1) & frmMain.MsgModsModLoading & (e.BytesReceived / 1024).ToString("0.##") & "/" & (e.TotalBytesToReceive / 1024).ToString("0.##") & " KB"
        ElseIf Mod4Var = 2 Then
            frmMain.LabelShowPercent.Text = Mod_4AllInfos(1) & frmMain.MsgModsModLoading & (e.BytesReceived / 1024).ToString("0.##") & "/" & (e.TotalBytesToReceive / 1024).ToString("0.##") & " KB"
        Else
        End If
    End Sub
    ''' <summary>
    ''' Runs when WebClient2 finishes for any reason; after starting the program or reporting the
    ''' error it restores the download button, progress display and launcher label, then clears each
    ''' slot selection, so a new selection is needed before the next download.
    ''' </summary>
    Private Sub WebClient2_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient2.DownloadFileCompleted
        ' Only a completed download is started; a failed one left no whole program to run.
        If e.Error Is Nothing And Not e.Cancelled Then
            System.Diagnostics.Process.Start(ModFileOpenPath)
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
        End If

        ModsModDownloadButton.Text = frmMain.MsgModsModDownloadButton
        frmMain.ModAwardPanel.Size = New Size(196, 13)
        ModInfoTextExpand = 0
        ModsModDownloadButton.Enabled = True
        ModMaskLinksPanel.Visible = False : ModInfoButton.Visible = False
        frmMain.NehrimLauncherMainLabel.Text = frmMain.LauncherName
        frmMain.ProgressBar1.Value = 0
        frmMain.LabelShowPercent.Text = ""
        Mod1Var = 0 : Mod2Var = 0 : Mod3Var = 0 : Mod4Var = 0

    End Sub
End Class
