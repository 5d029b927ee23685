Imports WindowsApplication1

' Drives Form1 as its Sub Main starts it, against the WMI stand-in's example machine pc01.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own shown form and
    ''' repository setting.
    ''' </summary>
    Public Sub New()
        ' The variable is process-wide and points five directories up from the test output folder;
        ' resetting it here keeps one test's override from reaching the next.
        Environment.SetEnvironmentVariable("WBEM_REPOSITORY", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/WbemScripting")))
        ' Showing the form raises its Load event, which fills the state checked by
        ' LoadFillsLoginAndTwoColumns.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Assert.Single also checks that one click adds exactly one root node.
    ''' </summary>
    Private Function Connect(machine As String) As TreeNode
        form.TextBox1.Text = machine
        form.Button1.PerformClick()
        Return Assert.Single(form.TreeView1.Nodes.Cast(Of TreeNode)())
    End Function

    ' Each row as its texts joined with "|".
    Private Function Rows() As String()
        ' The item's own text comes first, so a row with text "PC Szám:" and a subitem "PC-0117"
        ' becomes "PC Szám:|PC-0117", and a blank separator row becomes "".
        Return form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(item) String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

    <Fact>
    Public Sub LoadFillsLoginAndTwoColumns()
        Assert.Equal({"192.168.0.120", "rendszergazda", "<password>"}, {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text})
        ' Two columns, both with empty headers.
        Assert.Equal({"", ""}, form.ListView1.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text))
        Assert.Empty(form.TreeView1.Nodes)
    End Sub

    <Fact>
    Public Sub ConnectAddsMachineNodeWithInfoChild()
        Dim root = Connect("pc01")
        ' The root text joins the same address and PC number that the Info list shows as separate
        ' rows.
        Assert.Equal("192.0.2.15 fe80::21b:21ff:fe3a:4f5c     PC-0117", root.Text)
        Assert.Equal("Info lekérdezése", Assert.Single(root.Nodes.Cast(Of TreeNode)()).Text)
    End Sub

    <Fact>
    Public Sub InfoNodeListsInventory()
        ' Selecting the node is what fills ListView1 in these tests.
        form.TreeView1.SelectedNode = Connect("pc01").Nodes(0)
        Assert.Equal({
            "IP cím:|192.0.2.15 fe80::21b:21ff:fe3a:4f5c",
            "PC Szám:|PC-0117",
            "Op.rendszer:|Microsoft Windows XP Professional",
            "Szerviz Pack:|Service Pack 3",
            "MS Office:|Office 14, OfficeProPlus-KMS_Client edition",
            "",
            "CPU:|Intel(R)Core(TM)2DuoCPUE6750@2.66GHz   2.66 Ghz",
            "Memória:|BANK 0: 2049 MB  667",
            "Memória:|BANK 1: 1025 MB  667",
            "HDD:|38.2 GB",
            "FDD:|Van",
            "CD/DVD:|HL-DT-ST DVD-RAM GH22NS30",
            "Hálókártya:|Realtek RTL8168C PCI-E Gigabit Ethernet NIC",
            "MAC:|00:1B:21:3A:4F:5C",
            "",
            "Nyomtató(k):|HP LaserJet 1320 PCL 6",
            "    Port:|LPT1:",
            "    Megoszt.név:|HP1320",
            "",
            "Nyomtató(k):|Microsoft XPS Document Writer",
            "    Port:|XPSPort:",
            "    Megoszt.név:|Nincs megosztva",
            "",
            "Megosztások:|Megosztási név: Default share   Helye:C:\",
            "Megosztások:|Megosztási név: Leltar   Helye:D:\Leltar",
            "",
            "Felcsatolások:|\\fileserver\public"}, Rows())
    End Sub

    <Fact>
    Public Sub InfoNodeOfBareMachineSaysNoOfficeAndNoFloppy()
        ' An empty file named after the machine gives an inventory with no data, so the form must
        ' fall back to its default texts.
        Dim repository = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(repository)
        File.WriteAllText(Path.Combine(repository, "bare.txt"), "")
        Environment.SetEnvironmentVariable("WBEM_REPOSITORY", repository)
        form.TreeView1.SelectedNode = Connect("bare").Nodes(0)
        Assert.Contains("MS Office:|nincs telepítve", Rows())
        Assert.Contains("FDD:|Nincs", Rows())
    End Sub

    <Fact>
    Public Sub RootNodeListsOnlySharesAndConnections()
        ' The root node shows only the tail of the Info list, from the shares onward.
        form.TreeView1.SelectedNode = Connect("pc01")
        Assert.Equal({
            "Megosztások:|Megosztási név: Default share   Helye:C:\",
            "Megosztások:|Megosztási név: Leltar   Helye:D:\Leltar",
            "",
            "Felcsatolások:|\\fileserver\public"}, Rows())
    End Sub
End Class
