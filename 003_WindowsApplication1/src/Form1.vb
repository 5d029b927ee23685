''' <summary>
''' Queries a remote Windows machine over WMI and shows the results in a tree and a list. Button1
''' connects with the address, user and password from the three text boxes, then builds one root
''' node with a single child. Selecting that child in TreeView1 runs a series of WMI queries and
''' fills ListView1 with label/value rows. The services object and the current result set live in
''' late-bound properties shared by both handlers, so Button1 must connect before any node is
''' selected. Share and network-connection rows are added whichever node is selected.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' lSingleItem is reassigned on every row added, so it always holds the most recent row;
    ''' lSingleItemsub holds the IP address value cell from the last report.
    ''' </summary>
    Public lSingleItem As ListViewItem
    Public lSingleItemsub As ListViewItem.ListViewSubItem
    ' Declare variables.
    Private Property objWMIService
    Private Property objSWbemLocator
    Private Property colItems
    Private Property objSWbemServices
    Private Property ManagementObject
    Private Property colSwbemObjectSet

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox1.Text = "192.168.0.120"
        TextBox2.Text = "rendszergazda"
        TextBox3.Text = "<password>"

        ' Labels go in the first, 136-pixel column and values in the second, 458-pixel one, both
        ' without header text.
        ListView1.Columns.Add("", 136, HorizontalAlignment.Center)
        ListView1.Columns.Add("", 458, HorizontalAlignment.Left)
        ListView1.Items.Clear()
        TreeView1.Nodes.Clear()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim objitem
        Dim ipaddress
        Dim ipaddress1 = ""
        Dim ComputerName = ""

        TreeView1.Nodes.Clear()
        ListView1.Items.Clear()
        ' ConnectServer opens root\cimv2 on the host in TextBox1 with the TextBox2/TextBox3
        ' credentials and the MS_409 locale; the resulting services object is reused by
        ' TreeView1_AfterSelect.
        objSWbemLocator = CreateObject("WbemScripting.SWbemLocator")
        objSWbemServices = objSWbemLocator.ConnectServer(TextBox1.Text, "root\cimv2", TextBox2.Text, TextBox3.Text, "MS_409")
        colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_NetworkAdapterConfiguration")
        For Each objitem In colSwbemObjectSet
            ' Once On Error Resume Next has run, it stays in effect for the rest of the procedure,
            ' so any later failing statement is skipped and execution continues with the next one.
            On Error Resume Next
            ' Join links the adapter's address array with spaces. For adapters with no addresses
            ' the call fails and is skipped, so ipaddress keeps its previous value and ipaddress1
            ' ends with the last address list that joined.
            IPaddress = Join(objitem.IPAddress)
            IPaddress1 = IPaddress
        Next
        colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_OperatingSystem")
        For Each objitem In colSwbemObjectSet
            ' Each pass overwrites ComputerName, so the description of the last operating system
            ' instance is used.
            ComputerName = objitem.Description
        Next
        TreeView1.Nodes.Add(IPaddress1 & "     " & ComputerName)
        ' The child's text must match the string tested in TreeView1_AfterSelect exactly, or
        ' selecting it produces no hardware report.
        TreeView1.Nodes(0).Nodes.Add("Info lekérdezése")

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' These fonts are changed on the rows from the previous report just before ListView1 is
        ' cleared.
        If lSingleItem IsNot Nothing Then
            lSingleItem.Font = New Font(lSingleItem.Font, FontStyle.Bold)
        End If
        If lSingleItemsub IsNot Nothing AndAlso lSingleItem IsNot Nothing Then
            lSingleItemsub.Font = New Font(lSingleItem.Font, FontStyle.Regular)
        End If
        ListView1.Items.Clear()

        Dim ver = ""
        Dim MemSpeed = ""
        Dim MemType = ""
        Dim ShareCaption = ""
        Dim SharePath = ""
        Dim NetCard = ""
        Dim MACAddr = ""
        Dim CDrom = ""
        Dim FDD = ""
        Dim HDD = ""
        Dim MemSize = ""
        Dim CPU = ""
        Dim ipaddress
        Dim ipaddress1 = ""
        Dim ComputerDescription = ""
        Dim OSVersion = ""
        Dim svpack = ""
        Dim Port As String
        Dim sharename As String

        Dim objitem
        ' Only the child node runs the hardware queries; selecting the root node skips to the
        ' share and connection queries below.
        If e.Node.Text = "Info lekérdezése" Then

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_OperatingSystem")
            For Each objitem In colSwbemObjectSet
                ComputerDescription = objitem.Description
            Next

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_OperatingSystem")
            For Each objitem In colSwbemObjectSet
                OSVersion = objitem.caption
                SVpack = objitem.CSDVersion
            Next

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_NetworkAdapterConfiguration")
            For Each objitem In colSwbemObjectSet
                On Error Resume Next
                IPaddress = Join(objitem.IPAddress)
                IPaddress1 = IPaddress
            Next

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_Processor")
            For Each objitem In colSwbemObjectSet
                On Error Resume Next
                CPU = objitem.name
                CPU = CPU.Replace(" ", "")
                ' MaxClockSpeed is divided by 1000 and cut to four characters, so 2400 gives "2.4
                ' Ghz" and 3166 gives "3.16 Ghz".
                CPU = CPU & "   " & Strings.Left(objitem.maxClockSpeed / 1000, 4) & " Ghz"
            Next

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_DiskDrive")
            For Each objitem In colSwbemObjectSet
                ' Each disk overwrites HDD, so only the last disk is shown. Bytes are divided by
                ' 2^30, one is added, and the first four characters are kept: 80026361856 gives
                ' 74.53 + 1 = 75.53, shown as "75.5 GB".
                HDD = Strings.Left((objitem.size / 1073741824) + 1, 4) & " GB"
            Next


            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_FloppyDrive")
            For Each objitem In colSwbemObjectSet
                FDD = objitem.caption
            Next

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_CDROMDrive")
            For Each objitem In colSwbemObjectSet
                CDrom = objitem.caption
            Next

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_NetworkAdapterConfiguration")
            For Each objitem In colSwbemObjectSet
                On Error Resume Next
                ' MACAddr ends with the value of the last adapter in the collection.
                MACAddr = objitem.MACAddress
            Next

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_NetworkAdapterConfiguration")
            For Each objitem In colSwbemObjectSet
                ' The DHCPenabled value is compared with a string through late binding; NetCard
                ' gets the description of the last adapter that matches.
                If objitem.DHCPenabled = "True" Then
                    NetCard = objitem.description
                End If
            Next

            ' The floppy caption is replaced by one of two fixed labels, depending on whether any
            ' caption was found.
            If FDD = "" Then
                FDD = "Nincs"
            Else
                FDD = "Van"
            End If

            lSingleItem = ListView1.Items.Add("IP cím:")
            ' lSingleItemsub keeps this IP value cell so the next selection can restyle it.
            lSingleItemsub = lSingleItem.SubItems.Add(IPaddress1)
            lSingleItem = ListView1.Items.Add("PC Szám:")
            lSingleItem.SubItems.Add(ComputerDescription)
            lSingleItem = ListView1.Items.Add("Op.rendszer:")
            lSingleItem.SubItems.Add(OSVersion)
            lSingleItem = ListView1.Items.Add("Szerviz Pack:")
            lSingleItem.SubItems.Add(SVpack)

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From OfficeSoftwareProtectionProduct")
            lSingleItem = ListView1.Items.Add("MS Office:")
            For Each objitem In colSwbemObjectSet
                On Error Resume Next
                ver = objitem.name
            Next
            ' ver holds the name of the last product returned; if none was returned, it stays
            ' empty and the fallback text is shown.
            If ver <> "" Then
                lSingleItem.SubItems.Add(ver)
            Else
                lSingleItem.SubItems.Add("nincs telepítve")
            End If

            lSingleItem = ListView1.Items.Add("")

            lSingleItem = ListView1.Items.Add("CPU:")
            lSingleItem.SubItems.Add(CPU)

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_PhysicalMemory")
            For Each objitem In colSwbemObjectSet
                ' One row is added per memory module, each with its bank label, size and speed.
                lSingleItem = ListView1.Items.Add("Memória:")
                On Error Resume Next
                ' Capacity is divided by 2^20 and one is added before truncating, so 1073741824
                ' bytes gives 1025 MB.
                MemSize = Int((objitem.Capacity / 1048576) + 1) & " MB"
                MemType = objitem.BankLabel
                MemSpeed = objitem.Speed
                lSingleItem.SubItems.Add(MemType & ": " & MemSize & "  " & MemSpeed)
            Next

            lSingleItem = ListView1.Items.Add("HDD:")
            lSingleItem.SubItems.Add(HDD)
            lSingleItem = ListView1.Items.Add("FDD:")
            lSingleItem.SubItems.Add(FDD)
            lSingleItem = ListView1.Items.Add("CD/DVD:")
            lSingleItem.SubItems.Add(CDrom)
            lSingleItem = ListView1.Items.Add("Hálókártya:")
            lSingleItem.SubItems.Add(NetCard)
            lSingleItem = ListView1.Items.Add("MAC:")
            lSingleItem.SubItems.Add(MACAddr)
            lSingleItem = ListView1.Items.Add("")

            colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_Printer")
            For Each objitem In colSwbemObjectSet
                On Error Resume Next
                Port = objitem.portname
                sharename = objitem.sharename
                ' Each printer gets three rows (caption, port and share name) followed by an empty
                ' separator row.
                lSingleItem = ListView1.Items.Add("Nyomtató(k):")
                lSingleItem.SubItems.Add(objitem.caption)
                lSingleItem = ListView1.Items.Add("    Port:")
                lSingleItem.SubItems.Add(Port)
                lSingleItem = ListView1.Items.Add("    Megoszt.név:")
                If sharename <> "" Then
                    lSingleItem.SubItems.Add(sharename)
                Else
                    ' An empty share name is replaced by fixed text so the value cell is never
                    ' blank.
                    sharename = "Nincs megosztva"
                    lSingleItem.SubItems.Add(sharename)
                End If
                lSingleItem = ListView1.Items.Add("")
            Next
        End If
        ' Because this lies outside the If, the share list is rebuilt for any selected node, the
        ' root included.
        colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_share")
        For Each objitem In colSwbemObjectSet
            lSingleItem = ListView1.Items.Add("Megosztások:")
            ShareCaption = objitem.caption
            SharePath = objitem.path
            lSingleItem.SubItems.Add("Megosztási név: " & ShareCaption & "   Helye:" & SharePath)
        Next

        lSingleItem = ListView1.Items.Add("")

        colSwbemObjectSet = objSWbemServices.ExecQuery("Select * From Win32_NetworkConnection")
        ' Adds one row per network connection, showing its name.
        For Each objitem In colSwbemObjectSet
            lSingleItem = ListView1.Items.Add("Felcsatolások:")
            lSingleItem.SubItems.Add(objitem.name)
        Next

    End Sub
End Class
