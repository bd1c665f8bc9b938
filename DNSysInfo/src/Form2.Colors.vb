' Handles part of Form2's options screen: colour settings and a hardware summary. Two up-down
' controls switch DBPB2ColorType and DBPB3ColorType between 1 and 2. Many link labels call
' SelColUser with a (group, slot) pair; it opens ColorDialog1 seeded from DNCol, paints a swatch
' label, stores the colour with SaveSetting, then calls DefColors and copies DNCol groups 8 and 9
' into the two dot-matrix controls. Other links show or hide Panel25, hand a reset off to Timer5,
' or show an info message. cpuinfo reads the first Win32_Processor, Win32_MotherboardDevice and
' Win32_BIOS instances from WMI into TreeView2's first three root nodes.
Imports System.Management
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub DomainUpDown2_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DomainUpDown2.SelectedItemChanged
        ' Focus goes back to TextBox1 at the start of every handler here, so the clicked control
        ' does not keep it.
        TextBox1.Focus()
        ' While InitializingDN is True the handler stops here, so text set by code during that
        ' phase changes neither DBPB2ColorType nor the stored setting.
        If InitializingDN = True Then Exit Sub
        ' Text other than "G" or "L" matches no case, so the old value stays and is saved again.
        Select Case DomainUpDown2.Text
            Case "G"
                DBPB2ColorType = 1
            Case "L"
                DBPB2ColorType = 2
        End Select
        ' The setting is written only when DNSaveSettings is True; SaveSetting stores it under
        ' application "DNSysinfo", section "Options".
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DBPB2ColorType", DBPB2ColorType)
    End Sub

    Private Sub DomainUpDown3_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DomainUpDown3.SelectedItemChanged
        TextBox1.Focus()
        ' Same guard as the DomainUpDown2 handler, for DBPB3ColorType.
        If InitializingDN = True Then Exit Sub
        Select Case DomainUpDown3.Text
            Case "G"
                DBPB3ColorType = 1
            Case "L"
                DBPB3ColorType = 2
        End Select
        If DNSaveSettings = True Then SaveSetting("DNSysinfo", "Options", "DBPB3ColorType", DBPB3ColorType)
    End Sub

    ''' <summary>
    ''' LinkLabel23 to LinkLabel27 open colour group 5, slots 1 to 5 in order.
    ''' </summary>
    Private Sub LinkLabel23_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel23.LinkClicked
        TextBox1.Focus()
        SelColUser(5, 1)
    End Sub

    Private Sub LinkLabel24_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel24.LinkClicked
        TextBox1.Focus()
        SelColUser(5, 2)
    End Sub

    Private Sub LinkLabel25_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel25.LinkClicked
        TextBox1.Focus()
        SelColUser(5, 3)
    End Sub

    Private Sub LinkLabel26_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel26.LinkClicked
        TextBox1.Focus()
        SelColUser(5, 4)
    End Sub

    Private Sub LinkLabel27_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel27.LinkClicked
        TextBox1.Focus()
        SelColUser(5, 5)
    End Sub

    ''' <summary>
    ''' LinkLabel28 to LinkLabel32 open colour group 6, slots 1 to 5.
    ''' </summary>
    Private Sub LinkLabel28_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel28.LinkClicked
        TextBox1.Focus()
        SelColUser(6, 1)
    End Sub

    Private Sub LinkLabel29_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel29.LinkClicked
        TextBox1.Focus()
        SelColUser(6, 2)
    End Sub

    Private Sub LinkLabel30_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel30.LinkClicked
        TextBox1.Focus()
        SelColUser(6, 3)
    End Sub

    Private Sub LinkLabel31_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel31.LinkClicked
        TextBox1.Focus()
        SelColUser(6, 4)
    End Sub

    Private Sub LinkLabel32_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel32.LinkClicked
        TextBox1.Focus()
        SelColUser(6, 5)
    End Sub

    ''' <summary>
    ''' LinkLabel33 to LinkLabel37 open colour group 7, slots 1 to 5.
    ''' </summary>
    Private Sub LinkLabel33_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel33.LinkClicked
        TextBox1.Focus()
        SelColUser(7, 1)
    End Sub

    Private Sub LinkLabel34_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel34.LinkClicked
        TextBox1.Focus()
        SelColUser(7, 2)
    End Sub

    Private Sub LinkLabel35_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel35.LinkClicked
        TextBox1.Focus()
        SelColUser(7, 3)
    End Sub

    Private Sub LinkLabel36_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel36.LinkClicked
        TextBox1.Focus()
        SelColUser(7, 4)
    End Sub

    Private Sub LinkLabel37_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel37.LinkClicked
        TextBox1.Focus()
        SelColUser(7, 5)
    End Sub

    ''' <summary>
    ''' U1 picks a colour group and C1 a slot in it. Groups 5 to 7 use slots 1 to 5; groups 8 and 9
    ''' use slots 1 and 2. For example, SelColUser(6, 3) paints Label59 and saves under the key
    ''' "DNCol6-3".
    ''' </summary>
    Public Sub SelColUser(ByVal U1 As Integer, ByVal C1 As Integer)
        Dim CB As Color
        'Ouverture de la boite de dialogue couleur
        CB = DNCol(U1, C1)
        ' The dialog opens on the current DNCol colour for this pair, so pressing OK without a
        ' change saves the same colour.
        ColorDialog1.Color = CB
        ' On Cancel nothing is painted or saved, but the refresh from DefColors onward still runs.
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            ' A pair with no matching case paints no label, yet its colour is still saved under
            ' its key.
            Select Case U1
                Case 5
                    Select Case C1
                        Case 1
                            Label51.BackColor = ColorDialog1.Color
                        Case 2
                            Label52.BackColor = ColorDialog1.Color
                        Case 3
                            Label53.BackColor = ColorDialog1.Color
                        Case 4
                            Label54.BackColor = ColorDialog1.Color
                        Case 5
                            Label55.BackColor = ColorDialog1.Color
                    End Select
                Case 6
                    Select Case C1
                        Case 1
                            Label57.BackColor = ColorDialog1.Color
                        Case 2
                            Label58.BackColor = ColorDialog1.Color
                        Case 3
                            Label59.BackColor = ColorDialog1.Color
                        Case 4
                            Label60.BackColor = ColorDialog1.Color
                        Case 5
                            Label61.BackColor = ColorDialog1.Color
                    End Select
                Case 7
                    Select Case C1
                        Case 1
                            Label63.BackColor = ColorDialog1.Color
                        Case 2
                            Label64.BackColor = ColorDialog1.Color
                        Case 3
                            Label65.BackColor = ColorDialog1.Color
                        Case 4
                            Label66.BackColor = ColorDialog1.Color
                        Case 5
                            Label67.BackColor = ColorDialog1.Color
                    End Select
                ' Group 8 maps slot 1 to Label74 and slot 2 to Label73, and group 9 maps slot 1 to
                ' Label72 and slot 2 to Label68, so label numbers do not follow slot order here.
                Case 8
                    Select Case C1
                        Case 1
                            Label74.BackColor = ColorDialog1.Color
                        Case 2
                            Label73.BackColor = ColorDialog1.Color
                    End Select
                Case 9
                    Select Case C1
                        Case 1
                            Label72.BackColor = ColorDialog1.Color
                        Case 2
                            Label68.BackColor = ColorDialog1.Color
                    End Select
            End Select

            Dim SetS As String
            ' ToArgb gives a signed Integer, and assigning it to a String stores its decimal text;
            ' opaque red, for example, is saved as "-65536".
            SetS = ColorDialog1.Color.ToArgb
            ' Unlike the up-down handlers, this save does not check DNSaveSettings.
            SaveSetting("DNSysinfo", "Options", "DNCol" & U1 & "-" & C1, SetS)
        End If
        ' DefColors is called before DNCol is read below, and this refresh runs whether the dialog
        ' was confirmed or cancelled.
        DefColors()
        ' Slot 1 of group 8 is the dot matrix's main colour and slot 2 its shadow colour; group 9
        ' feeds LbDotMatrix4 in the same way.
        LbDotMatrix3.OnColor = DNCol(8, 1)
        LbDotMatrix3.OnColorShadow = DNCol(8, 2)
        LbDotMatrix4.OnColor = DNCol(9, 1)
        LbDotMatrix4.OnColorShadow = DNCol(9, 2)
    End Sub

    Private Sub LinkLabel41_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel41.LinkClicked
        TextBox1.Focus()
        ' Panel25 is shown here and hidden again by LinkLabel42.
        Panel25.Visible = True
    End Sub

    Private Sub LinkLabel42_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel42.LinkClicked
        TextBox1.Focus()
        Panel25.Visible = False
    End Sub

    Private Sub LinkLabel47_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel47.LinkClicked
        TextBox1.Focus()
        ' ResetAsk is raised and the current DNForm1Visible is kept in TempVis before it is forced
        ' to False.
        ResetAsk = True
        TempVis = DNForm1Visible
        DNForm1Visible = False
        Me.Visible = False
        ' DoEvents lets the hide be processed before Timer5 starts, and the remaining work happens
        ' from that timer.
        Application.DoEvents()
        Timer5.Enabled = True
    End Sub

    Private Sub LinkLabel46_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel46.LinkClicked
        TextBox1.Focus()
        ' LinkLabel46 and LinkLabel45 open group 8 slots 1 and 2; LinkLabel44 and LinkLabel43 open
        ' group 9 slots 1 and 2.
        SelColUser(8, 1)
    End Sub

    Private Sub LinkLabel45_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel45.LinkClicked
        TextBox1.Focus()
        SelColUser(8, 2)
    End Sub

    Private Sub LinkLabel44_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel44.LinkClicked
        TextBox1.Focus()
        SelColUser(9, 1)
    End Sub

    Private Sub LinkLabel43_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel43.LinkClicked
        TextBox1.Focus()
        SelColUser(9, 2)
    End Sub

    Private Sub LinkLabel48_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel48.LinkClicked
        TextBox1.Focus()
        ' The info box gets a title and the number 10, which AffMessInfo receives as its second
        ' argument.
        AffMessInfo("Advanced Colors Mode - Info", 10)
    End Sub

    ''' <summary>
    ''' Each WMI class is read through its enumerator, and only the first instance returned is
    ''' shown. If a class returns none, its node keeps its old text and has no children, since all
    ''' three nodes were emptied at the start. TreeView2 must already have at least three root
    ''' nodes.
    ''' </summary>
    Private Sub cpuinfo()
        Dim ma As ManagementClass
        Dim moc As ManagementObjectCollection
        Dim ma2 As ManagementClass
        Dim moc2 As ManagementObjectCollection
        Dim ma3 As ManagementClass
        Dim moc3 As ManagementObjectCollection
        'Req WMI pour avoir les MB info
        ma = New ManagementClass("Win32_Processor")
        moc = ma.GetInstances()
        Dim mocEnum As ManagementObjectCollection.ManagementObjectEnumerator
        mocEnum = moc.GetEnumerator()
        ' All child lists are cleared before any query runs, so calling this again replaces the
        ' old entries instead of adding to them.
        TreeView2.Nodes(0).Nodes.Clear()
        TreeView2.Nodes(1).Nodes.Clear()
        TreeView2.Nodes(2).Nodes.Clear()
        If mocEnum.MoveNext() Then


            ' Root node 0 gets the processor caption with a "CPU: " prefix, and each child line
            ' joins a label with the value turned into text by CStr.
            TreeView2.Nodes(0).Text = "CPU: " & CStr(mocEnum.Current.Properties("Caption").Value)
            TreeView2.Nodes(0).Nodes.Add("Speed: " & CStr(mocEnum.Current.Properties("CurrentClockSpeed").Value) & " MHz")
            TreeView2.Nodes(0).Nodes.Add("Description: " & CStr(mocEnum.Current.Properties("Description").Value))
            TreeView2.Nodes(0).Nodes.Add("ID: " & CStr(mocEnum.Current.Properties("DeviceID").Value))
            TreeView2.Nodes(0).Nodes.Add("Cache Size: " & CStr(mocEnum.Current.Properties("L2CacheSize").Value) & " KB")
            TreeView2.Nodes(0).Nodes.Add("Manufacturer: " & CStr(mocEnum.Current.Properties("Manufacturer").Value))
            TreeView2.Nodes(0).Nodes.Add("Name: " & CStr(mocEnum.Current.Properties("Name").Value))
            Dim TempType As String
            ' The ProcessorType value is stored as a string, and each Case compares it with an
            ' integer literal. A value of 3, for example, adds "Type: Central Processor", while
            ' values outside 1 to 4 add no Type line.
            TempType = mocEnum.Current.Properties("ProcessorType").Value
            Select Case TempType
                Case 1
                    TreeView2.Nodes(0).Nodes.Add("Type: Other")
                Case 2
                    TreeView2.Nodes(0).Nodes.Add("Type: Unknown")
                Case 3
                    TreeView2.Nodes(0).Nodes.Add("Type: Central Processor")
                Case 4
                    TreeView2.Nodes(0).Nodes.Add("Type: Math Processor")
            End Select
            TreeView2.Nodes(0).Nodes.Add("Socket: " & CStr(mocEnum.Current.Properties("SocketDesignation").Value))
            TreeView2.Nodes(0).Nodes.Add("Working Status: " & CStr(mocEnum.Current.Properties("Status").Value))
            Dim TempMet As String
            ' Only UpgradeMethod codes 4 and 7 to 11 get a line. Any other code adds no Upgrade
            ' Method node.
            TempMet = mocEnum.Current.Properties("UpgradeMethod").Value
            Select Case TempMet
                Case 4
                    TreeView2.Nodes(0).Nodes.Add("Upgrade Method: ZIF Socket")
                Case 7
                    TreeView2.Nodes(0).Nodes.Add("Upgrade Method: LIF Socket")
                Case 8
                    TreeView2.Nodes(0).Nodes.Add("Upgrade Method: Slot 1")
                Case 9
                    TreeView2.Nodes(0).Nodes.Add("Upgrade Method: Slot 2")
                Case 10
                    TreeView2.Nodes(0).Nodes.Add("Upgrade Method: 370 Pin Socket")
                Case 11
                    TreeView2.Nodes(0).Nodes.Add("Upgrade Method: Slot A")
            End Select
        End If


        ma2 = New ManagementClass("Win32_MotherboardDevice")
        moc2 = ma2.GetInstances()
        Dim moc2Enum As ManagementObjectCollection.ManagementObjectEnumerator
        moc2Enum = moc2.GetEnumerator()
        If moc2Enum.MoveNext() Then

            ' Root node 1 takes the motherboard caption as is, with no prefix and without CStr.
            TreeView2.Nodes(1).Text = moc2Enum.Current.Properties("Caption").Value
            TreeView2.Nodes(1).Nodes.Add("Primary Bus Type: " & CStr(moc2Enum.Current.Properties("PrimaryBusType").Value))
            TreeView2.Nodes(1).Nodes.Add("Secondary Bus Type: " & CStr(moc2Enum.Current.Properties("SecondaryBusType").Value))
            TreeView2.Nodes(1).Nodes.Add("System Name: " & CStr(moc2Enum.Current.Properties("SystemName").Value))
        End If

        ma3 = New ManagementClass("Win32_BIOS")
        moc3 = ma3.GetInstances()
        Dim moc3Enum As ManagementObjectCollection.ManagementObjectEnumerator
        moc3Enum = moc3.GetEnumerator()
        If moc3Enum.MoveNext() Then

            ' Root node 2 takes the BIOS caption the same way, and its children list description,
            ' maker, name, serial number, status and version.
            TreeView2.Nodes(2).Text = moc3Enum.Current.Properties("Caption").Value
            TreeView2.Nodes(2).Nodes.Add("Description: " & CStr(moc3Enum.Current.Properties("Description").Value))
            TreeView2.Nodes(2).Nodes.Add("Manufacturer: " & CStr(moc3Enum.Current.Properties("Manufacturer").Value))
            TreeView2.Nodes(2).Nodes.Add("Name: " & CStr(moc3Enum.Current.Properties("Name").Value))
            TreeView2.Nodes(2).Nodes.Add("Serial No: " & CStr(moc3Enum.Current.Properties("SerialNumber").Value))
            TreeView2.Nodes(2).Nodes.Add("Working Status: " & CStr(moc3Enum.Current.Properties("Status").Value))
            TreeView2.Nodes(2).Nodes.Add("Version: " & CStr(moc3Enum.Current.Properties("Version").Value))
        End If


    End Sub
End Class
