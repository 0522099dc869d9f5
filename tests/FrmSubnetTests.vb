''' <summary>
''' Drives a live frmSubnet through its own controls and checks what its labels, fields and list
''' show. Each test builds the form with Entered, which shows it, types the octets and may pick
''' borrowed bits. The test then types subnet and host numbers or clicks menu items and buttons, and
''' checks the visible text. Using disposes each form when its test ends.
''' </summary>
Public Class FrmSubnetTests

    ''' <summary>
    ''' Shows the window and types the octets as its user does: leaving the first field classifies
    ''' the network. With bits above 0 it then picks that many borrowed bits.
    ''' </summary>
    Private Function Entered(ByVal bits As Integer, ByVal ParamArray octets() As String) As frmSubnet
        Dim frm As New frmSubnet
        frm.Show()
        Dim fields() As TextBox = {frm.txtIP0, frm.txtIP1, frm.txtIP2, frm.txtIP3}
        For i As Integer = 0 To octets.Length - 1
            fields(i).Focus()
            fields(i).Text = octets(i)
            ' Moving focus on makes the field just typed lose focus, which is what sets off the
            ' form's reaction. Index i + 1 must name a field, so callers pass at most three
            ' octets.
            fields(i + 1).Focus()
        Next
        ' The list holds Integer items, so the boxed bits value picks the matching item by
        ' equality.
        If bits > 0 Then frm.cboBorrowBits.SelectedItem = bits
        Return frm
    End Function

    <Theory>
    <InlineData("10", "A", 22)>
    <InlineData("172", "B", 14)>
    <InlineData("192", "C", 6)>
    Public Sub FirstOctetGivesClassHostOctetsAndBits(ByVal octet As String, ByVal netClass As String, ByVal mostBits As Integer)
        Using frm As frmSubnet = Entered(0, octet)
            Assert.Equal(netClass, frm.lblNetClass.Text)
            Assert.Equal("000", frm.txtIP3.Text)
            Assert.Equal(If(netClass = "A", "000", ""), frm.txtIP1.Text)
            ' The list runs downward from mostBits to 2. For class C, 6 gives the five items 6, 5,
            ' 4, 3, 2, so item 0 is 6 and item 4 is 2.
            Assert.Equal(mostBits - 1, frm.cboBorrowBits.Items.Count)
            Assert.Equal(mostBits, frm.cboBorrowBits.Items(0))
            Assert.Equal(2, frm.cboBorrowBits.Items(mostBits - 2))
        End Using
    End Sub

    <Fact>
    Public Sub ThreeDigitFirstOctetGivesClassWithoutLeavingTheField()
        ' With no octets the loop never runs, so nothing has left the first field before the text
        ' is set.
        Using frm As frmSubnet = Entered(0)
            frm.txtIP0.Focus()
            frm.txtIP0.Text = "192"
            Assert.Equal("C", frm.lblNetClass.Text)
        End Using
    End Sub

    ''' <summary>
    ''' For 3 bits in class C, the mask octet is 256 − 32 = 224. That gives 2^3 − 2 = 6 subnets, 2^5
    ''' − 2 = 30 hosts each, and 6 × 30 = 180 in all. For 4 bits in class B, 14 × 4094 = 57316.
    ''' </summary>
    <Theory>
    <InlineData(2, "255.192.000.000", "2", "4194302", "8388604", "10")>
    <InlineData(4, "255.255.240.000", "14", "4094", "57316", "172", "16")>
    <InlineData(3, "255.255.255.224", "6", "30", "180", "192", "168", "1")>
    Public Sub BorrowedBitsGiveMaskAndCounts(ByVal bits As Integer, ByVal mask As String, ByVal subnets As String, ByVal hosts As String, ByVal total As String, ByVal ParamArray octets() As String)
        Using frm As frmSubnet = Entered(bits, octets)
            Assert.Equal(mask, frm.lblsubnet.Text)
            Assert.Equal(subnets, frm.lblNumSubs.Text)
            Assert.Equal(hosts, frm.lblHosts.Text)
            Assert.Equal(total, frm.lblTotalHosts.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The subnet number is shifted into the borrowed bits and the host number is added below them.
    ''' Class C with 3 bits gives 2 × 32 + 5 = 69. Class B with 4 bits puts 3 × 16 = 48 in the third
    ''' octet.
    ''' </summary>
    <Theory>
    <InlineData(2, "1", "1", "10.64.0.1", "10")>
    <InlineData(4, "3", "10", "172.16.48.10", "172", "16")>
    <InlineData(3, "2", "5", "192.168.1.69", "192", "168", "1")>
    Public Sub SubnetAndHostNumberGiveAddress(ByVal bits As Integer, ByVal subnet As String, ByVal host As String, ByVal address As String, ByVal ParamArray octets() As String)
        Using frm As frmSubnet = Entered(bits, octets)
            frm.txtSubNum.Text = subnet
            frm.txtHost.Text = host
            Assert.Equal(address, frm.lblHostIP.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HostNumberOutOfRangeGivesError()
        Using frm As frmSubnet = Entered(3, "192", "168", "1")
            frm.txtSubNum.Text = "2"
            frm.txtHost.Text = "40"
            Assert.Equal("Error (Host Number)( 1 to 30)", frm.lblHostIP.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SubnetNumberOutOfRangeGivesErrorThoughAHostNumberIsThere()
        Using frm As frmSubnet = Entered(3, "192", "168", "1")
            frm.txtSubNum.Text = "2"
            frm.txtHost.Text = "5"
            ' Changing the subnet number alone re-evaluates the address against the host number
            ' already entered.
            frm.txtSubNum.Text = "9"
            Assert.Equal("Error (Subnet Number)( 1 to 6)", frm.lblHostIP.Text)
            frm.txtHost.Text = "6"
            Assert.Equal("Error (Subnet Number)( 1 to 6)", frm.lblHostIP.Text)
            frm.txtSubNum.Text = "3"
            ' A valid subnet number again gives 3 × 32 + 6 = 102.
            Assert.Equal("192.168.1.102", frm.lblHostIP.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FirstOctetOfAnotherClassClearsTheResultsOfTheOldBits()
        Using frm As frmSubnet = Entered(3, "192", "168", "1")
            frm.txtSubNum.Text = "2"
            frm.txtHost.Text = "5"
            frm.txtIP0.Focus()
            frm.txtIP0.Text = "10"
            frm.txtIP1.Focus()
            Assert.Equal("A", frm.lblNetClass.Text)
            ' Joining the four texts checks that all of them are empty in one assertion.
            Assert.Equal("", frm.lblsubnet.Text & frm.lblNumSubs.Text & frm.txtSubNum.Text & frm.lblHostIP.Text)
            Assert.False(frm.txtHost.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub HelpContentsAfterAnErrorShowsTheRangesOnce()
        Using frm As frmSubnet = Entered(3, "192", "168", "1")
            frm.txtSubNum.Text = "2"
            frm.txtHost.Text = "40"
            ' The first Help Contents click after an error shows the valid ranges instead of the
            ' usual help text.
            frm.MenuItem4.PerformClick()
            Assert.Equal("Select a Subnet Number (1 to 6) and Host Number (1 to 30)", frm.TextBox1.Text)
            ' A second click no longer shows the ranges, so that message appears only once.
            frm.MenuItem4.PerformClick()
            Assert.StartsWith(" MxCalc - Subnet Calculator", frm.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetClearsEveryField()
        Using frm As frmSubnet = Entered(3, "192", "168", "1")
            frm.txtSubNum.Text = "2"
            frm.txtHost.Text = "5"
            frm.MenuItem1.PerformClick()
            For Each field As Control In New Control() {frm.txtIP0, frm.txtIP1, frm.txtIP2, frm.txtIP3, frm.lblNetClass, frm.lblsubnet, frm.lblNumSubs, frm.lblHosts, frm.lblTotalHosts, frm.txtSubNum, frm.txtHost, frm.lblHostIP}
                Assert.Equal("", field.Text)
            Next
            Assert.Equal(0, frm.cboBorrowBits.Items.Count)
            Assert.False(frm.cboBorrowBits.Enabled Or frm.txtSubNum.Enabled Or frm.txtHost.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub HelpContentsShowsPanelAndCloseHidesIt()
        Using frm As frmSubnet = Entered(0)
            frm.MenuItem4.PerformClick()
            Assert.True(frm.Panel3.Visible)
            Assert.StartsWith(" MxCalc - Subnet Calculator", frm.TextBox1.Text)
            frm.Button2.PerformClick()
            Assert.False(frm.Panel3.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutOpensAboutAndItsButtonClosesIt()
        Using frm As frmSubnet = Entered(0)
            frm.MenuItem3.PerformClick()
            ' Single also asserts that exactly one About window is open.
            Dim about As frmAbout = Application.OpenForms.OfType(Of frmAbout)().Single()
            Assert.True(about.Visible)
            Assert.True(frm.Visible)
            about.Button1.PerformClick()
            ' The form was shown modelessly, so closing it also disposes it, while the main form
            ' stays visible.
            Assert.True(about.IsDisposed)
            Assert.True(frm.Visible)
        End Using
    End Sub

End Class
