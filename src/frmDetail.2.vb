Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class frmDetail
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    ''' <summary>
    ''' Each setter fills both the textbox and its field, so the two stay equal only when set
    ''' through these properties.
    ''' </summary>
    Public WriteOnly Property proChart() As String
        Set(value As String)
            txtChart.Text = value
            _Chart = value
        End Set
    End Property
    Public WriteOnly Property proSuname() As String
        Set(value As String)
            txtSuname.Text = value
            _Suname = value
        End Set
    End Property
    Public WriteOnly Property proSymd() As String
        Set(value As String)
            txtSymd.Text = value
            _Symd = value
        End Set
    End Property

    ''' <summary>
    ''' Shows the sections chosen by LprIndex1 and LprIndex2, adds up their heights in myHeight,
    ''' then sizes the window. If no case matches, myHeight stays 0 and the window is only 90 high.
    ''' </summary>
    Private Sub frmDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim myHeight As Integer

        Select Case LprIndex1
            Case "B"
                GroupPanelB1.Left = 5
                GroupPanelB1.Visible = True
                ' Top-docked panels stack in the order of the Controls collection, not in the
                ' order of these statements.
                GroupPanelB1.Dock = DockStyle.Top
                ' Branch B starts the total here and its inner cases add to it. Every other branch
                ' opens with a plain assignment, so turning an = into a + or the reverse would
                ' count a height twice or drop one.
                myHeight = GroupPanelB1.Height

                Select Case Val(LprIndex2)
                    Case 1
                        GroupPanelD11.Left = 5
                        GroupPanelD11.Visible = True
                        GroupPanelD11.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelD11.Height
                    Case 2
                        GroupPanelE2.Left = 5
                        GroupPanelE2.Visible = True
                        GroupPanelE2.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelE2.Height

                        GroupPanelE1.Left = 5
                        GroupPanelE1.Visible = True
                        GroupPanelE1.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelE1.Height
                    Case 3
                        GroupPanelH3.Left = 5
                        GroupPanelH3.Visible = True

                        GroupPanelK.Visible = True
                End Select
            Case "C"
                Select Case Val(LprIndex2)
                    Case 1, 2
                        GroupPanelC1.Left = 5
                        GroupPanelC1.Visible = True
                        GroupPanelC1.Dock = DockStyle.Top
                        myHeight = GroupPanelC1.Height

                        GroupPanelC6.Left = 5
                        GroupPanelC6.Visible = True
                        GroupPanelC6.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelC6.Height
                    Case 3, 4, 5, 6
                        GroupPanelC2.Left = 5
                        GroupPanelC2.Visible = True
                        GroupPanelC2.Dock = DockStyle.Top
                        myHeight = GroupPanelC2.Height

                        GroupPanelC6.Left = 5
                        GroupPanelC6.Visible = True
                        GroupPanelC6.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelC6.Height
                    Case 7
                        GroupPanelC3.Left = 5
                        GroupPanelC3.Visible = True
                        GroupPanelC3.Dock = DockStyle.Top
                        myHeight = GroupPanelC3.Height

                        GroupPanelC6.Left = 5
                        GroupPanelC6.Visible = True
                        GroupPanelC6.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelC6.Height
                    ' Items 8 and 9 show no C1, C2 or C3 panel, so the total starts from
                    ' GroupPanelC6.
                    Case 8, 9
                        GroupPanelC6.Left = 5
                        GroupPanelC6.Visible = True
                        GroupPanelC6.Dock = DockStyle.Top
                        myHeight = GroupPanelC6.Height

                        GroupPanelE3.Left = 5
                        GroupPanelE3.Visible = True
                        GroupPanelE3.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelE3.Height
                End Select
            Case "D"
                Select Case Val(LprIndex2)
                    Case 1
                        pnlDadl.Left = 5
                        pnlDadl.Visible = True
                        pnlDadl.Dock = DockStyle.Top
                        myHeight = pnlDadl.Height

                        GroupPanelD11.Left = 5
                        GroupPanelD11.Visible = True
                        GroupPanelD11.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelD11.Height
                    Case 2, 3
                        pnlDadl.Left = 5
                        pnlDadl.Visible = True
                        pnlDadl.Dock = DockStyle.Top
                        myHeight = pnlDadl.Height
                End Select
            Case "E"
                Select Case Val(LprIndex2)
                    Case 1
                        GroupPanelE3.Left = 5
                        GroupPanelE3.Visible = True
                        GroupPanelE3.Dock = DockStyle.Top
                        myHeight = GroupPanelE3.Height

                        GroupPanelK.Left = 5
                        GroupPanelK.Visible = True
                        GroupPanelK.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelK.Height
                    Case 2, 3
                        GroupPanelE2.Left = 5
                        GroupPanelE2.Visible = True
                        GroupPanelE2.Dock = DockStyle.Top
                        myHeight = GroupPanelE2.Height

                        GroupPanelE3.Left = 5
                        GroupPanelE3.Visible = True
                        GroupPanelE3.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelE3.Height
                End Select
            Case "F"
                GroupPanelE3.Left = 5
                GroupPanelE3.Visible = True
                GroupPanelE3.Dock = DockStyle.Top
                myHeight = GroupPanelE3.Height

                GroupPanelF1e.Left = 5
                GroupPanelF1e.Visible = True
                GroupPanelF1e.Dock = DockStyle.Top
                myHeight = myHeight + GroupPanelF1e.Height
            Case "H"
                GroupPanelH1.Left = 5
                GroupPanelH1.Visible = True
                GroupPanelH1.Dock = DockStyle.Top
                myHeight = GroupPanelH1.Height

                GroupPanelH3.Left = 5
                GroupPanelH3.Visible = True
                GroupPanelH3.Dock = DockStyle.Top
                myHeight = myHeight + GroupPanelH3.Height
            Case "K"
                ' If LprIndex2 is neither 1 nor 2, myHeight is still 0 here, and only GroupPanelK
                ' is counted.
                Select Case Val(LprIndex2)
                    Case 1
                        GroupPanelC2.Left = 5
                        GroupPanelC2.Visible = True
                        GroupPanelC2.Dock = DockStyle.Top
                        myHeight = GroupPanelC2.Height
                    Case 2
                        GroupPanelC3.Left = 5
                        GroupPanelC3.Visible = True
                        GroupPanelC3.Dock = DockStyle.Top
                        myHeight = GroupPanelC3.Height

                End Select

                GroupPanelK.Left = 5
                GroupPanelK.Visible = True
                GroupPanelK.Dock = DockStyle.Top
                myHeight = myHeight + GroupPanelK.Height
        End Select

        PatientIxmetro()
        ValueSelected()

        ' The window gets a fixed 90 on top of the section heights. For example, sections of 200
        ' and 150 give a height of 440. The width stays 680 whatever is shown.
        Me.Height = myHeight + 90
        Me.Width = 680

    End Sub

    ''' <summary>
    ''' Loads patientR from the LPILIST row of _Chart and _Symd: every field that btnS_Click
    ''' compares and writes back. Without such a row patientR stays empty.
    ''' </summary>
    Private Sub PatientIxmetro()
        Dim SQL As String = ""
        Dim dtR As New DataTable
        Dim cmd As New MySqlCommand
        Dim adp As New MySqlDataAdapter

        patientR = New modLPInspect.ListRecord

        SQL = " SELECT * FROM LPILIST "
        SQL = SQL & " WHERE ll_chart = @chart "
        SQL = SQL & " AND ll_symd = @symd "

        If UCase(modLPInspect.LocalDbConnection.Database) <> UCase(modLPInspect.Setup.OcsDatabaseName) Then
            modLPInspect.LocalDbConnection.ChangeDatabase(modLPInspect.Setup.OcsDatabaseName)
        End If
        cmd.Connection = modLPInspect.LocalDbConnection
        cmd.CommandText = SQL
        cmd.Parameters.AddWithValue("@chart", _Chart & "")
        cmd.Parameters.AddWithValue("@symd", _Symd & "")
        adp.SelectCommand = cmd
        adp.Fill(dtR)

        If dtR.Rows.Count > 0 Then
            Dim dR As DataRow = dtR.Rows(0)
            With patientR
                If Not IsDBNull(dR("ll_chart")) Then .Chart = Trim(dR("ll_chart") & "")
                If Not IsDBNull(dR("ll_ibymd")) Then .AdmitDate = Trim(dR("ll_ibymd") & "")
                If Not IsDBNull(dR("ll_symd")) Then .Symd = Trim(dR("ll_symd") & "")
                If Not IsDBNull(dR("ll_wymd")) Then .WrittenDate = Trim(dR("ll_wymd") & "")
                If Not IsDBNull(dR("ll_b1")) Then .ItemB1 = dR("ll_b1")
                If Not IsDBNull(dR("ll_b2")) Then .ItemB2 = Trim(dR("ll_b2") & "")
                If Not IsDBNull(dR("ll_c1")) Then .ItemC1 = Trim(dR("ll_c1") & "")
                If Not IsDBNull(dR("ll_c2")) Then .ItemC2 = Trim(dR("ll_c2") & "")
                If Not IsDBNull(dR("ll_c3")) Then .ItemC3 = Trim(dR("ll_c3") & "")
                If Not IsDBNull(dR("ll_c4")) Then .ItemC4 = Trim(dR("ll_c4") & "")
                If Not IsDBNull(dR("ll_c5_a")) Then .ItemC5A = Trim(dR("ll_c5_a") & "")
                If Not IsDBNull(dR("ll_c5_b")) Then .ItemC5B = Trim(dR("ll_c5_b") & "")
                If Not IsDBNull(dR("ll_c5_c")) Then .ItemC5C = Trim(dR("ll_c5_c") & "")
                If Not IsDBNull(dR("ll_c5_d")) Then .ItemC5D = Trim(dR("ll_c5_d") & "")
                If Not IsDBNull(dR("ll_c5_e")) Then .ItemC5E = Trim(dR("ll_c5_e") & "")
                If Not IsDBNull(dR("ll_c5_f")) Then .ItemC5F = Trim(dR("ll_c5_f") & "")
                If Not IsDBNull(dR("ll_c5_g")) Then .ItemC5G = Trim(dR("ll_c5_g") & "")
                If Not IsDBNull(dR("ll_c5_h")) Then .ItemC5H = Trim(dR("ll_c5_h") & "")
                If Not IsDBNull(dR("ll_c5_i")) Then .ItemC5I = Trim(dR("ll_c5_i") & "")
                If Not IsDBNull(dR("ll_c5_j")) Then .ItemC5J = Trim(dR("ll_c5_j") & "")
                If Not IsDBNull(dR("ll_c5_k")) Then .ItemC5K = Trim(dR("ll_c5_k") & "")
                If Not IsDBNull(dR("ll_c5_l")) Then .ItemC5L = Trim(dR("ll_c5_l") & "")
                If Not IsDBNull(dR("ll_c5_m")) Then .ItemC5M = Trim(dR("ll_c5_m") & "")
                If Not IsDBNull(dR("ll_c5_n")) Then .ItemC5N = Trim(dR("ll_c5_n") & "")
                If Not IsDBNull(dR("ll_c6_a")) Then .ItemC6A = Trim(dR("ll_c6_a") & "")
                If Not IsDBNull(dR("ll_c6_b1")) Then .ItemC6B1 = dR("ll_c6_b1")
                If Not IsDBNull(dR("ll_c6_b2")) Then .ItemC6B2 = Trim(dR("ll_c6_b2") & "")
                If Not IsDBNull(dR("ll_d1")) Then .ItemD1 = dR("ll_d1")
                If Not IsDBNull(dR("ll_d2")) Then .ItemD2 = dR("ll_d2")
                If Not IsDBNull(dR("ll_d3")) Then .ItemD3 = dR("ll_d3")
                If Not IsDBNull(dR("ll_d4")) Then .ItemD4 = dR("ll_d4")
                If Not IsDBNull(dR("ll_d5")) Then .ItemD5 = dR("ll_d5")
                If Not IsDBNull(dR("ll_d6")) Then .ItemD6 = dR("ll_d6")
                If Not IsDBNull(dR("ll_d7")) Then .ItemD7 = dR("ll_d7")
                If Not IsDBNull(dR("ll_d8")) Then .ItemD8 = dR("ll_d8")
                If Not IsDBNull(dR("ll_d9")) Then .ItemD9 = dR("ll_d9")
                If Not IsDBNull(dR("ll_d10")) Then .ItemD10 = dR("ll_d10")
                If Not IsDBNull(dR("ll_d11")) Then .ItemD11 = dR("ll_d11")
                If Not IsDBNull(dR("ll_d12_a")) Then .ItemD12A = dR("ll_d12_a")
                If Not IsDBNull(dR("ll_d12_b")) Then .ItemD12B = dR("ll_d12_b")
                If Not IsDBNull(dR("ll_d12_c")) Then .ItemD12C = dR("ll_d12_c")
                If Not IsDBNull(dR("ll_e1")) Then .ItemE1 = dR("ll_e1")
                If Not IsDBNull(dR("ll_e2")) Then .ItemE2 = dR("ll_e2")
                If Not IsDBNull(dR("ll_e3_a")) Then .ItemE3A = dR("ll_e3_a")
                If Not IsDBNull(dR("ll_e3_b")) Then .ItemE3B = dR("ll_e3_b")
                If Not IsDBNull(dR("ll_e3_c")) Then .ItemE3C = dR("ll_e3_c")
                If Not IsDBNull(dR("ll_e3_d")) Then .ItemE3D = dR("ll_e3_d")
                If Not IsDBNull(dR("ll_e3_e")) Then .ItemE3E = dR("ll_e3_e")
                If Not IsDBNull(dR("ll_e3_f")) Then .ItemE3F = dR("ll_e3_f")
                If Not IsDBNull(dR("ll_e3_g")) Then .ItemE3G = dR("ll_e3_g")
                If Not IsDBNull(dR("ll_e3_h")) Then .ItemE3H = dR("ll_e3_h")
                If Not IsDBNull(dR("ll_f1_a")) Then .ItemF1A = dR("ll_f1_a")
                If Not IsDBNull(dR("ll_f1_a1_a")) Then .ItemF1A1A = Trim(dR("ll_f1_a1_a") & "")
                If Not IsDBNull(dR("ll_f1_a1_b1")) Then .ItemF1A1B1 = dR("ll_f1_a1_b1")
                If Not IsDBNull(dR("ll_f1_a1_b2")) Then .ItemF1A1B2 = dR("ll_f1_a1_b2")
                If Not IsDBNull(dR("ll_f1_a2_a")) Then .ItemF1A2A = Trim(dR("ll_f1_a2_a") & "")
                If Not IsDBNull(dR("ll_f1_a2_b1")) Then .ItemF1A2B1 = dR("ll_f1_a2_b1")
                If Not IsDBNull(dR("ll_f1_a2_b2")) Then .ItemF1A2B2 = Trim(dR("ll_f1_a2_b2") & "")
                If Not IsDBNull(dR("ll_f1_b")) Then .ItemF1B = dR("ll_f1_b")
                If Not IsDBNull(dR("ll_f1_c")) Then .ItemF1C = dR("ll_f1_c")
                If Not IsDBNull(dR("ll_f1_d")) Then .ItemF1D = dR("ll_f1_d")
                If Not IsDBNull(dR("ll_f1_e")) Then .ItemF1E = dR("ll_f1_e")
                If Not IsDBNull(dR("ll_f1_f")) Then .ItemF1F = dR("ll_f1_f")
                If Not IsDBNull(dR("ll_f1_g")) Then .ItemF1G = dR("ll_f1_g")
                If Not IsDBNull(dR("ll_f1_h")) Then .ItemF1H = dR("ll_f1_h")
                If Not IsDBNull(dR("ll_f1_i")) Then .ItemF1I = dR("ll_f1_i")
                If Not IsDBNull(dR("ll_f1_j")) Then .ItemF1J = dR("ll_f1_j")
                If Not IsDBNull(dR("ll_f1_k")) Then .ItemF1K = dR("ll_f1_k")
                If Not IsDBNull(dR("ll_f1_l")) Then .ItemF1L = dR("ll_f1_l")
                If Not IsDBNull(dR("ll_f1_m")) Then .ItemF1M = dR("ll_f1_m")
                If Not IsDBNull(dR("ll_f1_n")) Then .ItemF1N = dR("ll_f1_n")
                If Not IsDBNull(dR("ll_f1_o")) Then .ItemF1O = dR("ll_f1_o")
                If Not IsDBNull(dR("ll_f1_p")) Then .ItemF1P = dR("ll_f1_p")
                If Not IsDBNull(dR("ll_f1_q")) Then .ItemF1Q = dR("ll_f1_q")
                If Not IsDBNull(dR("ll_f1_r")) Then .ItemF1R = dR("ll_f1_r")
                If Not IsDBNull(dR("ll_f1_s")) Then .ItemF1S = dR("ll_f1_s")
                If Not IsDBNull(dR("ll_f1_t")) Then .ItemF1T = dR("ll_f1_t")
                If Not IsDBNull(dR("ll_f1_u")) Then .ItemF1U = dR("ll_f1_u")
                If Not IsDBNull(dR("ll_f1_v")) Then .ItemF1V = dR("ll_f1_v")
                If Not IsDBNull(dR("ll_f1_w")) Then .ItemF1W = dR("ll_f1_w")
                If Not IsDBNull(dR("ll_f2_a")) Then .ItemF2A = dR("ll_f2_a")
                If Not IsDBNull(dR("ll_f2_b")) Then .ItemF2B = dR("ll_f2_b")
                If Not IsDBNull(dR("ll_f2_c")) Then .ItemF2C = dR("ll_f2_c")
                If Not IsDBNull(dR("ll_f2_d")) Then .ItemF2D = dR("ll_f2_d")
                If Not IsDBNull(dR("ll_f2_e")) Then .ItemF2E = dR("ll_f2_e")
                If Not IsDBNull(dR("ll_f2_f")) Then .ItemF2F = dR("ll_f2_f")
                If Not IsDBNull(dR("ll_f2_g")) Then .ItemF2G = dR("ll_f2_g")
                If Not IsDBNull(dR("ll_f2_h")) Then .ItemF2H = dR("ll_f2_h")
                If Not IsDBNull(dR("ll_g1_a")) Then .ItemG1A = dR("ll_g1_a")
                If Not IsDBNull(dR("ll_g1_b")) Then .ItemG1B = dR("ll_g1_b")
                If Not IsDBNull(dR("ll_g1_c")) Then .ItemG1C = dR("ll_g1_c")
                If Not IsDBNull(dR("ll_g1_d")) Then .ItemG1D = dR("ll_g1_d")
                If Not IsDBNull(dR("ll_g1_e")) Then .ItemG1E = dR("ll_g1_e")
                If Not IsDBNull(dR("ll_g2_a")) Then .ItemG2A = dR("ll_g2_a")
                If Not IsDBNull(dR("ll_g2_b")) Then .ItemG2B = dR("ll_g2_b")
                If Not IsDBNull(dR("ll_g2_c")) Then .ItemG2C = dR("ll_g2_c")
                If Not IsDBNull(dR("ll_g3_a")) Then .ItemG3A = dR("ll_g3_a")
                If Not IsDBNull(dR("ll_g3_b")) Then .ItemG3B = dR("ll_g3_b")
                If Not IsDBNull(dR("ll_g4")) Then .ItemG4 = dR("ll_g4")
                If Not IsDBNull(dR("ll_h1")) Then .ItemH1 = dR("ll_h1")
                If Not IsDBNull(dR("ll_h21_a")) Then .ItemH21A = dR("ll_h21_a")
                If Not IsDBNull(dR("ll_h21_b1")) Then .ItemH21B1 = dR("ll_h21_b1")
                If Not IsDBNull(dR("ll_h21_b2")) Then .ItemH21B2 = Trim(dR("ll_h21_b2") & "")
                If Not IsDBNull(dR("ll_h22")) Then .ItemH22 = dR("ll_h22")
                If Not IsDBNull(dR("ll_h3_a")) Then .ItemH3A = dR("ll_h3_a")
                If Not IsDBNull(dR("ll_h3_b")) Then .ItemH3B = dR("ll_h3_b")
                If Not IsDBNull(dR("ll_h4_a")) Then .ItemH4A = Trim(dR("ll_h4_a") & "")
                If Not IsDBNull(dR("ll_h4_b")) Then .ItemH4B = Trim(dR("ll_h4_b") & "")
                If Not IsDBNull(dR("ll_i1_a1")) Then .ItemI1A1 = Trim(dR("ll_i1_a1") & "")
                If Not IsDBNull(dR("ll_i1_a2")) Then .ItemI1A2 = Trim(dR("ll_i1_a2") & "")
                If Not IsDBNull(dR("ll_i1_a3")) Then .ItemI1A3 = Trim(dR("ll_i1_a3") & "")
                If Not IsDBNull(dR("ll_i1_a4")) Then .ItemI1A4 = Trim(dR("ll_i1_a4") & "")
                If Not IsDBNull(dR("ll_i1_b1")) Then .ItemI1B1 = Trim(dR("ll_i1_b1") & "")
                If Not IsDBNull(dR("ll_i1_b2")) Then .ItemI1B2 = Trim(dR("ll_i1_b2") & "")
                If Not IsDBNull(dR("ll_i1_b3")) Then .ItemI1B3 = Trim(dR("ll_i1_b3") & "")
                If Not IsDBNull(dR("ll_i1_b4")) Then .ItemI1B4 = Trim(dR("ll_i1_b4") & "")
                If Not IsDBNull(dR("ll_i2_a")) Then .ItemI2A = dR("ll_i2_a")
                If Not IsDBNull(dR("ll_i2_b")) Then .ItemI2B = Trim(dR("ll_i2_b") & "")
                If Not IsDBNull(dR("ll_i3")) Then .ItemI3 = dR("ll_i3")
                If Not IsDBNull(dR("ll_i4_a")) Then .ItemI4A = dR("ll_i4_a")
                If Not IsDBNull(dR("ll_i4_b")) Then .ItemI4B = dR("ll_i4_b")
                If Not IsDBNull(dR("ll_i4_b1")) Then .ItemI4B1 = dR("ll_i4_b1")
                If Not IsDBNull(dR("ll_i4_b2")) Then .ItemI4B2 = dR("ll_i4_b2")
                If Not IsDBNull(dR("ll_i4_c")) Then .ItemI4C = dR("ll_i4_c")
                If Not IsDBNull(dR("ll_i4_d")) Then .ItemI4D = dR("ll_i4_d")
                If Not IsDBNull(dR("ll_i4_e")) Then .ItemI4E = dR("ll_i4_e")
                If Not IsDBNull(dR("ll_i5_a")) Then .ItemI5A = dR("ll_i5_a")
                If Not IsDBNull(dR("ll_i5_b")) Then .ItemI5B = dR("ll_i5_b")
                If Not IsDBNull(dR("ll_i5_c")) Then .ItemI5C = dR("ll_i5_c")
                If Not IsDBNull(dR("ll_i5_d")) Then .ItemI5D = dR("ll_i5_d")
                If Not IsDBNull(dR("ll_i5_d1")) Then .ItemI5D1 = dR("ll_i5_d1")
                If Not IsDBNull(dR("ll_i5_d2")) Then .ItemI5D2 = dR("ll_i5_d2")
                If Not IsDBNull(dR("ll_i5_e")) Then .ItemI5E = dR("ll_i5_e")
                If Not IsDBNull(dR("ll_i5_e1")) Then .ItemI5E1 = dR("ll_i5_e1")
                If Not IsDBNull(dR("ll_i5_e2")) Then .ItemI5E2 = dR("ll_i5_e2")
                If Not IsDBNull(dR("ll_i5_f")) Then .ItemI5F = dR("ll_i5_f")
                If Not IsDBNull(dR("ll_i5_g")) Then .ItemI5G = dR("ll_i5_g")
                If Not IsDBNull(dR("ll_j1")) Then .ItemJ1 = dR("ll_j1")
                If Not IsDBNull(dR("ll_k1_a")) Then .ItemK1A = dR("ll_k1_a")
                If Not IsDBNull(dR("ll_k1_b")) Then .ItemK1B = dR("ll_k1_b")
                If Not IsDBNull(dR("ll_k1_c")) Then .ItemK1C = dR("ll_k1_c")
                If Not IsDBNull(dR("ll_k1_d")) Then .ItemK1D = dR("ll_k1_d")
                If Not IsDBNull(dR("ll_k1_e")) Then .ItemK1E = dR("ll_k1_e")
                If Not IsDBNull(dR("ll_k1_f")) Then .ItemK1F = dR("ll_k1_f")
                If Not IsDBNull(dR("ll_k1_g")) Then .ItemK1G = dR("ll_k1_g")
                If Not IsDBNull(dR("ll_k1_h")) Then .ItemK1H = dR("ll_k1_h")
                If Not IsDBNull(dR("ll_k1_i")) Then .ItemK1I = dR("ll_k1_i")
                If Not IsDBNull(dR("ll_k1_j")) Then .ItemK1J = dR("ll_k1_j")
                If Not IsDBNull(dR("ll_k1_k")) Then .ItemK1K = dR("ll_k1_k")
                If Not IsDBNull(dR("ll_k1_l")) Then .ItemK1L = dR("ll_k1_l")
                If Not IsDBNull(dR("ll_k2")) Then .ItemK2 = dR("ll_k2")
                If Not IsDBNull(dR("ll_sucode")) Then .Sucode = Trim(dR("ll_sucode") & "")
                If Not IsDBNull(dR("ll_adl")) Then .Adl2 = dR("ll_adl")
                If Not IsDBNull(dR("ll_status1")) Then .status1 = Trim(dR("ll_status1") & "")
                If Not IsDBNull(dR("ll_status2")) Then .status2 = Trim(dR("ll_status2") & "")
            End With
        End If

        dtR = Nothing
    End Sub

End Class
