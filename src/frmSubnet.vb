''' <summary>
''' Works out classful IPv4 subnetting from the octets typed into four boxes. The first octet picks
''' class A, B or C in GetNetClass, which zeroes the host-side octets and has GetNetStats load
''' per-class constants into shared fields and fill the bits list. Choosing a borrowed-bit count
''' reads the mask from the SubNet table and fills the subnet and host counts into labels. A subnet
''' number and a host number, each range-checked against those labels, become a host address: the
''' typed network octets followed by a host part built from binary strings. Every handler swallows
''' its own exceptions, so bad input only leaves a field blank or unchanged.
''' </summary>
Public Class frmSubnet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Set to 5 by either range error; the help menu then shows the valid ranges once instead of
    ''' the general text and puts it back to 0.
    ''' </summary>
    Dim msg As String
    ''' <summary>
    ''' With bytNumID, set by the focus handlers to 0 to 3 for the octet boxes, 4 for subnet and 5
    ''' for host.
    ''' </summary>
    Dim butnum As String
    ''' <summary>
    ''' Gate for the Deactivate handler: 0 means losing activation exits the application; the About
    ''' menu sets it to 1 and the next Activated puts it back to 0.
    ''' </summary>
    Dim butnum1 As String
    ''' <summary>
    ''' Bits that may be borrowed: the class's host bits minus 2 (22, 14 or 6), also the top entry
    ''' of the bits list.
    ''' </summary>
    Dim PossBorrowBits As Integer
    Dim BorrowedBits As Integer
    ''' <summary>
    ''' Masks indexed by BorrowedBits + SubNetAmend. Each entry is zero-padded to 15 characters so
    ''' the last octet always sits at characters 13 to 15. Borrowing at least 2 bits keeps the index
    ''' between 1 and 21.
    ''' </summary>
    Dim SubNet(21) As String
    Dim CurSubnet As String
    ''' <summary>
    ''' Offset from a borrowed-bit count to its SubNet index: -1, 7 or 15 by class, e.g. class B
    ''' with 2 bits gives index 9, 255.255.192.000.
    ''' </summary>
    Dim SubNetAmend As Integer
    Dim NumofSubnets As Long
    Dim NumofHostsPerSub As Long
    Dim TotalHosts As Long
    ''' <summary>
    ''' Host bits of the class (24, 16 or 8); hosts per subnet are 2^(HostMult - BorrowedBits) - 2.
    ''' </summary>
    Dim HostMult As Integer
    ''' <summary>
    ''' Index of the last network octet box (0, 1 or 2); decides how many typed octets prefix the
    ''' host address and which host-part routine runs.
    ''' </summary>
    Dim NetBits As Integer
    Dim SubnetBits As String
    Dim bytNumID As Integer

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SubNet(0) = "INVALID"
            ' Entry i has i + 9 leading one bits, so the table runs from /10 at index 1 to /30 at
            ' index 21.
            SubNet(1) = "255.192.000.000"
            SubNet(2) = "255.224.000.000"
            SubNet(3) = "255.240.000.000"
            SubNet(4) = "255.248.000.000"
            SubNet(5) = "255.252.000.000"
            SubNet(6) = "255.254.000.000"
            SubNet(7) = "255.255.000.000"

            SubNet(8) = "255.255.128.000"
            SubNet(9) = "255.255.192.000"
            SubNet(10) = "255.255.224.000"
            SubNet(11) = "255.255.240.000"
            SubNet(12) = "255.255.248.000"
            SubNet(13) = "255.255.252.000"
            SubNet(14) = "255.255.254.000"
            SubNet(15) = "255.255.255.000"

            SubNet(16) = "255.255.255.128"
            SubNet(17) = "255.255.255.192"
            SubNet(18) = "255.255.255.224"
            SubNet(19) = "255.255.255.240"
            SubNet(20) = "255.255.255.248"
            SubNet(21) = "255.255.255.252"

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Loop counter shared by ReverseString, Dec2Bin, Bin2Dec and txtHost_TextChanged. This works
    ''' only because each loop over x finishes before another of them starts, so no loop body may
    ''' call one of the others.
    ''' </summary>
    Dim x As Integer
    ''' <summary>
    ''' Builds the result by prepending each character in turn, e.g. "0011" becomes "1100".
    ''' </summary>
    Private Function ReverseString(ByVal Expression As String) As String
        Dim tmp As String
        Try
            For x = 1 To Len(Expression)
                tmp = Mid(Expression, x, 1) + tmp
            Next
        Catch
        End Try
        Return tmp
    End Function

    ''' <summary>
    ''' Class A host side: the subnet number in BorrowedBits digits, then the host number in
    ''' PossibleBorrowBits - BorrowedBits + 2 digits, 24 bits in all, cut into three 8-bit octets.
    ''' E.g. 8 bits, subnet 3, host 5 gives 00000011 + 0000000000000101, returned as "3.0.5".
    ''' </summary>
    Private Function ASubHostCalc(ByVal PossibleBorrowBits As Integer, ByVal BorrowedBits As Integer, ByVal SubNetNumber As Long, ByVal HostNumber As Long) As String
        Try
            Dim tmpbin As String
            Dim OctetA As String
            Dim OctetB As String
            Dim OctetC As String

            tmpbin = Dec2Bin(SubNetNumber, BorrowedBits)

            tmpbin = tmpbin + Dec2Bin(HostNumber, PossibleBorrowBits - BorrowedBits + 2)

            OctetA = Microsoft.VisualBasic.Left(tmpbin, Len(tmpbin) / 3)
            OctetB = Mid(tmpbin, Len(OctetA) + 1, Len(tmpbin) / 3)
            OctetC = Microsoft.VisualBasic.Right(tmpbin, Len(tmpbin) / 3)
            Return Bin2Dec(OctetA) & "." & Bin2Dec(OctetB) & "." & Bin2Dec(OctetC)
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Gives exactly 'bits' digits: each pass takes Number Mod 2, prepends it and halves Number
    ''' with integer division, so higher bits are dropped, e.g. 5 with 4 bits gives "0101".
    ''' </summary>
    Private Function Dec2Bin(ByVal Number As Double, ByVal bits As Integer) As String
        Try
            Dim strTemp As String
            If Len(Number) = 0 Then Exit Function
            strTemp = ""
            For x = 1 To bits
                If Number Mod 2 <> 0 Then
                    strTemp = "1" + strTemp
                Else
                    strTemp = "0" + strTemp
                End If
                Number = Number \ 2%
            Next
            Return (strTemp)
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Reverses the digits so position x has weight 2^(x-1), then adds the weights of the 1s into
    ''' the function's own return value, which stays empty until the first 1; empty or all-zero
    ''' input returns "0". E.g. "00001010" reverses to "01010000" and sums 2 + 8 = 10.
    ''' </summary>
    Private Function Bin2Dec(ByVal Number As String) As String
        Try
            Number = ReverseString(Number)
            For x = 1 To Len(Number)
                If Mid(Number, x, 1) = "1" And Len(Bin2Dec) = 0 Then
                    Bin2Dec = 2 ^ (x - 1)
                ElseIf Mid(Number, x, 1) = "1" And Len(Bin2Dec) > 0 Then
                    Bin2Dec = CLng(Bin2Dec) + (2 ^ (x - 1))
                ElseIf Mid(Number, x, 1) = "0" Then
                End If
            Next
            If Len(Bin2Dec) = 0 Then Bin2Dec = "0"
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Up to 127 is A, 128 to 191 is B, 192 to 255 is C, and above 255 returns nothing. Each class
    ''' writes "000" into the boxes on its host side and calls GetNetStats before returning, so the
    ''' bits list is rebuilt on every classification.
    ''' </summary>
    Private Function GetNetClass(ByVal FirstOctetofIP As Integer) As String
        Try
            If FirstOctetofIP <= 127 Then
                GetNetClass = "A"
                txtIP1.Text = "000"
                txtIP2.Text = "000"
                txtIP3.Text = "000"
                GetNetStats(GetNetClass)
            End If
            If FirstOctetofIP > 127 And FirstOctetofIP <= 191 Then
                GetNetClass = "B"
                txtIP2.Text = "000"
                txtIP3.Text = "000"
                GetNetStats(GetNetClass)
            End If
            If FirstOctetofIP > 191 And FirstOctetofIP <= 255 Then
                GetNetClass = "C"
                txtIP3.Text = "000"
                GetNetStats(GetNetClass)
            End If
            If FirstOctetofIP > 255 Then Exit Function
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Loads the class constants into the shared fields, then clears every result tied to the
    ''' previous bits choice before the list is refilled.
    ''' </summary>
    Private Function GetNetStats(ByVal NetClass As String) As String
        Try
            Select Case NetClass
                Case "A"
                    PossBorrowBits = 22
                    HostMult = 24
                    SubNetAmend = -1
                    NetBits = 0
                Case "B"
                    PossBorrowBits = 14
                    HostMult = 16
                    SubNetAmend = 7
                    NetBits = 1
                Case "C"
                    PossBorrowBits = 6
                    HostMult = 8
                    SubNetAmend = 15
                    NetBits = 2
            End Select
            Dim tmpCnt As Integer
            tmpCnt = PossBorrowBits
            cboBorrowBits.Items.Clear()
            ' The old choice of bits is gone, so the results that came from it go too.
            lblsubnet.Text = ""
            lblNumSubs.Text = ""
            lblHosts.Text = ""
            lblTotalHosts.Text = ""
            txtSubNum.Text = ""
            txtHost.Text = ""
            txtSubNum.Enabled = False
            txtHost.Enabled = False
            cboBorrowBits.Text = "Please Select..."
            ' Stops before adding 1, so the list runs from PossBorrowBits down to 2, e.g. 6, 5, 4,
            ' 3, 2 for class C.
            Do Until tmpCnt = 1
                cboBorrowBits.Items.Add(tmpCnt)
                tmpCnt = tmpCnt - 1
            Loop
            cboBorrowBits.Enabled = True
            cboBorrowBits.Text = "Bits"
            ' Both callers of GetNetClass move focus on to txtIP1 right after it returns.
            cboBorrowBits.Focus()
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Class B version of ASubHostCalc: the same subnet-then-host string, 16 bits long, split into
    ''' two octets. E.g. 4 bits, subnet 1, host 10 gives 0001 + 000000001010, returned as "16.10".
    ''' </summary>
    Private Function BSubHostCalc(ByVal PossibleBorrowBits As Integer, ByVal BorrowedBits As Integer, ByVal SubNetNumber As Long, ByVal HostNumber As Long) As String
        Try
            Dim tmpbin As String
            Dim OctetA As String
            Dim OctetB As String

            tmpbin = Dec2Bin(SubNetNumber, BorrowedBits)

            tmpbin = tmpbin + Dec2Bin(HostNumber, PossibleBorrowBits - BorrowedBits + 2)

            OctetA = Bin2Dec(Microsoft.VisualBasic.Left(tmpbin, Len(tmpbin) / 2))
            OctetB = Bin2Dec(Microsoft.VisualBasic.Right(tmpbin, Len(tmpbin) / 2))
            Return OctetA & "." & OctetB
        Catch
        End Try
    End Function

    ''' <summary>
    ''' True for any value up to 255; callers pass CInt of the box text, so text that does not
    ''' convert throws in the caller.
    ''' </summary>
    Private Function IsValidAddress(ByVal Num As Integer) As Boolean
        Try
            If Num <= 255 Then
                IsValidAddress = True
            Else
                IsValidAddress = False
            End If
        Catch
        End Try
    End Function

    Private Sub cboBorrowBits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBorrowBits.SelectedIndexChanged
        Try
            If Len(cboBorrowBits.SelectedItem.ToString) > 0 Then
                BorrowedBits = CInt(cboBorrowBits.Text)
                lblsubnet.Text = SubNet(BorrowedBits + SubNetAmend)
                NumofSubnets = (2 ^ BorrowedBits) - 2
                lblNumSubs.Text = NumofSubnets
                NumofHostsPerSub = (2 ^ (HostMult - BorrowedBits)) - 2
                lblHosts.Text = NumofHostsPerSub
                TotalHosts = NumofSubnets * NumofHostsPerSub
                lblTotalHosts.Text = TotalHosts
                txtSubNum.Enabled = True
                txtHost.Enabled = True
                txtSubNum.Focus()
                lblHostIP.Visible = True
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Checks the host number against the hosts label, then the subnet number against the subnets
    ''' label, and writes the address only when both pass. A host of 1 or more with the label still
    ''' empty makes CLng throw, so the output stays blank until bits are chosen.
    ''' </summary>
    Private Sub txtHost_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHost.TextChanged
        Try
            lblHostIP.Text = ""
            If txtHost.Text = "" Then Exit Sub
            Dim lngHostNumID As Long
            lngHostNumID = txtHost.Text
            If lngHostNumID < 1 OrElse lngHostNumID > CLng(lblHosts.Text) Then
                msg = 5
                lblHostIP.Text = "Error (Host Number)( 1 to " & NumofHostsPerSub & ")"
                Exit Sub
            End If
            ' A subnet number out of range keeps its error; an empty or non-numeric one throws
            ' here, before any octet is written.
            If CLng(txtSubNum.Text) < 1 OrElse CLng(txtSubNum.Text) > CLng(lblNumSubs.Text) Then
                ' txtSubNum_TextChanged calls back here only when the subnet is in range, so the
                ' two handlers cannot call each other in a loop.
                txtSubNum_TextChanged(sender, e)
                Exit Sub
            End If
            ' Appends one typed octet per network octet, each with a dot: IP0 for A, IP0 and IP1
            ' for B, IP0 to IP2 for C.
            For x = 0 To NetBits
                If x = 0 Then lblHostIP.Text = lblHostIP.Text & txtIP0.Text & "."
                If x = 1 Then lblHostIP.Text = lblHostIP.Text & txtIP1.Text & "."
                If x = 2 Then lblHostIP.Text = lblHostIP.Text & txtIP2.Text & "."
                If x = 3 Then lblHostIP.Text = lblHostIP.Text & txtIP3.Text & "."
            Next
            Select Case NetBits
                Case 0
                    lblHostIP.Text = lblHostIP.Text & ASubHostCalc(PossBorrowBits, BorrowedBits, CDbl(txtSubNum.Text), CDbl(txtHost.Text))
                Case 1
                    lblHostIP.Text = lblHostIP.Text & BSubHostCalc(PossBorrowBits, BorrowedBits, CDbl(txtSubNum.Text), CDbl(txtHost.Text))
                Case 2
                    lblHostIP.Text = lblHostIP.Text & (256 - CDbl(Mid(lblsubnet.Text, 13, 3))) * CDbl(txtSubNum.Text) + CDbl(txtHost.Text)
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Empty clears the output. An in-range number reruns the host handler so the address follows
    ''' the new subnet. Anything else shows the subnet range and sets msg for the help panel.
    ''' </summary>
    Private Sub txtSubNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubNum.TextChanged
        Try
            If txtSubNum.Text = "" Then
                lblHostIP.Text = ""
            Else
                Dim lngSubNumID As Long
                lngSubNumID = txtSubNum.Text
                If lngSubNumID >= 1 AndAlso lngSubNumID <= CLng(lblNumSubs.Text) Then
                    lblHostIP.Text = ""
                    If txtHost.Text <> "" Then txtHost_TextChanged(sender, e)
                Else
                    msg = 5
                    lblHostIP.Text = "Error (Subnet Number)( 1 to " & NumofSubnets & ")"
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs for the help menu item. Right after a range error it shows both valid ranges once, then
    ''' resets msg so later openings show the general text.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Try
            butnum = 1
            Panel3.Visible = True
            If msg = 5 Then
                TextBox1.Text = "Select a Subnet Number (1 to " & NumofSubnets & ") and Host Number (1 to " & NumofHostsPerSub & ")"
                msg = 0
            Else
                TextBox1.Text = " MxCalc - Subnet Calculator" & vbCrLf & " Enter the IP address at the top and view the subnet details like the Subnet Mask, Subnets, Host per Subnet & Total hosts."
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form back to its start state: results and octets cleared, bits list emptied and
    ''' disabled, subnet and host entry disabled, focus on the first octet.
    ''' </summary>
    Private Sub cbnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            lblsubnet.Text = ""
            lblNumSubs.Text = ""
            lblHosts.Text = ""
            lblTotalHosts.Text = ""
            txtSubNum.Text = ""
            txtHost.Text = ""
            lblHostIP.Text = ""
            txtIP0.Text = ""
            txtIP1.Text = ""
            txtIP2.Text = ""
            txtIP3.Text = ""
            cboBorrowBits.Items.Clear()
            cboBorrowBits.Enabled = False
            txtSubNum.Enabled = False
            txtHost.Enabled = False
            lblNetClass.Text = ""
            txtIP0.Focus()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Classifies once the first box is full. And does not short-circuit, so CInt runs on every
    ''' change; non-numeric text throws and is swallowed, leaving the class unchanged.
    ''' </summary>
    Private Sub txtIP0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP0.TextChanged
        Try
            If Len(txtIP0.Text) = txtIP0.MaxLength And IsValidAddress(CInt(txtIP0.Text)) Then
                lblNetClass.Text = GetNetClass(CInt(txtIP0.Text))
                txtIP1.Focus()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Moves on once this box is full and at most 255; the next two handlers do the same for the
    ''' later boxes.
    ''' </summary>
    Private Sub txtIP1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP1.TextChanged
        Try
            If Len(txtIP1.Text) = txtIP1.MaxLength And IsValidAddress(CInt(txtIP1.Text)) Then
                txtIP2.Focus()
            End If

        Catch
        End Try
    End Sub

    Private Sub txtIP2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP2.TextChanged
        Try
            If Len(txtIP2.Text) = txtIP2.MaxLength And IsValidAddress(CInt(txtIP2.Text)) Then
                txtIP3.Focus()
            End If

        Catch
        End Try
    End Sub

    Private Sub txtIP3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP3.TextChanged
        Try
            If Len(txtIP3.Text) = txtIP3.MaxLength And IsValidAddress(CInt(txtIP3.Text)) Then
                cboBorrowBits.Focus()
            End If
        Catch
        End Try
    End Sub

    Private Sub txtIP0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Each octet, subnet and host focus handler stores its own number in butnum and bytNumID.
    ''' </summary>
    Private Sub txtIP1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP1.GotFocus
        Try
            butnum = 1
            bytNumID = 1
        Catch
        End Try
    End Sub

    Private Sub txtIP2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP2.GotFocus
        Try
            butnum = 2
            bytNumID = 2
        Catch
        End Try
    End Sub

    Private Sub txtIP3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP3.GotFocus
        Try
            butnum = 3
            bytNumID = 3
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows the valid host range beside the box while it has focus; txtHost_LostFocus hides it
    ''' again.
    ''' </summary>
    Private Sub txtHost_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHost.GotFocus
        Try
            butnum = 5
            bytNumID = 5
            Label11.Visible = True
            Label11.Text = "( 1 to " & NumofHostsPerSub & ")"
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same as the host box, with the subnet range in Label10.
    ''' </summary>
    Private Sub txtSubNum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubNum.GotFocus
        Try
            butnum = 4
            bytNumID = 4
            Label10.Visible = True
            Label10.Text = "( 1 to " & NumofSubnets & ")"
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Panel3.Visible = False
    End Sub

    ''' <summary>
    ''' Also classifies when the user leaves the box with a first octet shorter than its maximum
    ''' length, e.g. "10", which the TextChanged handler would not act on.
    ''' </summary>
    Private Sub txtIP0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP0.LostFocus
        Try
            butnum = 0
            bytNumID = 0
        Catch
        End Try
        Try
            If Len(txtIP0.Text) > 0 Then
                If IsValidAddress(CInt(txtIP0.Text)) Then
                    lblNetClass.Text = GetNetClass(CInt(txtIP0.Text))
                    txtIP1.Focus()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Leaving a non-empty box whose value is at most 255 jumps to the next field, whatever its
    ''' length.
    ''' </summary>
    Private Sub txtIP1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP1.LostFocus
        Try
            If Len(txtIP1.Text) > 0 Then
                If IsValidAddress(CInt(txtIP1.Text)) Then
                    txtIP2.Focus()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub txtIP2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP2.LostFocus
        Try
            If Len(txtIP2.Text) > 0 Then
                If IsValidAddress(CInt(txtIP2.Text)) Then
                    txtIP3.Focus()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub txtIP3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP3.LostFocus
        Try
            If Len(txtIP3.Text) > 0 Then
                If IsValidAddress(CInt(txtIP3.Text)) Then
                    cboBorrowBits.Focus()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub lblNetClass_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNetClass.ParentChanged

    End Sub

    ''' <summary>
    ''' Passes focus on to the bits list, so tabbing onto the class label lands there.
    ''' </summary>
    Private Sub lblNetClass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNetClass.GotFocus
        Try
            cboBorrowBits.Focus()
        Catch
        End Try
    End Sub

    Private Sub Form1_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        ' Exits the whole application on deactivation unless the About menu set butnum1 to 1 since
        ' the last activation.
        If butnum1 = 0 Then Application.Exit()
    End Sub

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Re-arms the exit each time the form is activated again.
        butnum1 = 0
    End Sub

    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtIP0_GotFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP0.GotFocus

    End Sub

    ''' <summary>
    ''' Same reset as cbnReset_Click. Clearing the boxes raises their TextChanged handlers, which
    ''' see empty text and either clear the output or throw inside their own Try, so nothing is
    ''' written back.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Try
            lblsubnet.Text = ""
            lblNumSubs.Text = ""
            lblHosts.Text = ""
            lblTotalHosts.Text = ""
            txtSubNum.Text = ""
            txtHost.Text = ""
            lblHostIP.Text = ""
            txtIP0.Text = ""
            txtIP1.Text = ""
            txtIP2.Text = ""
            txtIP3.Text = ""
            cboBorrowBits.Items.Clear()
            cboBorrowBits.Enabled = False
            txtSubNum.Enabled = False
            txtHost.Enabled = False
            lblNetClass.Text = ""
            txtIP0.Focus()
        Catch
        End Try
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

    End Sub

    ''' <summary>
    ''' Shows the help panel with the general text only, without checking msg.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            butnum = 1
            Panel3.Visible = True
            TextBox1.Text = " MxCalc - Subnet Calculator" & vbCrLf & " Enter the IP address at the top and view the subnet details like the Subnet Mask, Subnets, Host per Subnet & Total hosts."
        Catch
        End Try
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Set first, so the deactivation caused by showing frmAbout does not exit the application.
        butnum1 = 1
        Dim frm As New frmAbout
        frm.Show()
    End Sub

    Private Sub Panel3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtSubNum_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubNum.LostFocus
        Label10.Visible = False
    End Sub

    Private Sub txtHost_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHost.LostFocus
        Label11.Visible = False
    End Sub

End Class
