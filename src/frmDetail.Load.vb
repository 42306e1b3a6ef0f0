' Shows a detail form whose visible panels and height depend on LprIndex1 and LprIndex2, and loads
' the LPILIST row for a chart and symd into patientR. Callers set proChart, proSuname and proSymd
' before the form is shown, and each setter fills both a text box and a backing field. On Load, a
' nested Select on LprIndex1 and Val(LprIndex2) docks the chosen panels to the top and sums their
' heights. PatientIxmetro then queries the database, ValueSelected is called, and the form is
' sized last.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class frmDetail
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    Public WriteOnly Property proChart() As String
        Set(value As String)
            txtChart.Text = value
            _Chart = value
        End Set
    End Property
    ''' <summary>
    ''' Neither the layout nor the query here reads _Suname; the setter only keeps it alongside
    ''' txtSuname.
    ''' </summary>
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

    Private Sub frmDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Holds the summed heights of the panels made visible. It stays 0 when no case matches, so
        ' an unmatched LprIndex1 leaves the form only 90 pixels high.
        Dim myHeight As Integer

        ' LprIndex1 is compared as a string. LprIndex2 goes through Val, so a non-numeric value
        ' gives 0 and matches no inner case, leaving only panels that are set outside the inner
        ' Select.
        Select Case LprIndex1
            Case "B"
                ' Panels docked Top stack in their z-order, not in the order these statements run,
                ' so the on-screen order comes from the designer.
                GroupPanelB1.Left = 5
                GroupPanelB1.Visible = True
                GroupPanelB1.Dock = DockStyle.Top
                ' In this branch the first panel's height is assigned here and the inner cases add
                ' to it; the other branches assign inside their inner case instead.
                myHeight = GroupPanelB1.Height

                ' Example: with LprIndex2 "2" and B1, E2 and E1 at 100, 120 and 80 pixels,
                ' myHeight is 300 and the form height becomes 390.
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
                        GroupPanelH3.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelH3.Height

                        GroupPanelK.Left = 5
                        GroupPanelK.Visible = True
                        GroupPanelK.Dock = DockStyle.Top
                        myHeight = myHeight + GroupPanelK.Height
                End Select
            Case "C"
                Select Case Val(LprIndex2)
                    ' GroupPanelC6 is shown in every C case; only the panel paired with it
                    ' changes.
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
                    ' Cases 8 and 9 pair C6 with GroupPanelE3 instead of C1, C2 or C3.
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
                    ' Cases 2 and 3 show pnlDadl alone, so the form is sized to that one panel.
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
            ' F and H ignore LprIndex2 and always show the same two panels.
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
                ' GroupPanelK is added after this Select whatever LprIndex2 is. With any value
                ' other than 1 or 2, myHeight is still 0 here, and the form fits K alone.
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

        ' Runs after the panels are made visible and before sizing. Each call replaces patientR
        ' with a fresh record.
        PatientIxmetro()
        ValueSelected()

        ' The 90 pixels are added on top of the panel heights, and the width is fixed at 680
        ' whichever panels are shown.
        Me.Height = myHeight + 90
        Me.Width = 680

    End Sub

    ''' <summary>
    ''' Loads patientR from the LPILIST row of _Chart and _Symd: every field that btnS_Click
    ''' compares and writes back. Without such a row patientR stays empty.
    ''' </summary>
    Private Sub PatientIxmetro()
        Dim SQL As String = ""
        Dim dtR As DataTable
        Dim cmd As New MySqlCommand

        ' A new record on each call means values from an earlier chart and date cannot carry over
        ' into a lookup that finds nothing.
        patientR = New modLPInspect.ListRecord

        SQL = " SELECT * FROM LPILIST "
        SQL = SQL & " WHERE ll_chart = @chart "
        SQL = SQL & " AND ll_symd = @symd "

        cmd.CommandText = SQL
        ' Appending "" turns a Nothing field into an empty string, so an unset property still
        ' gives a string parameter rather than a null.
        cmd.Parameters.AddWithValue("@chart", _Chart & "")
        cmd.Parameters.AddWithValue("@symd", _Symd & "")
        dtR = My_SELECT(modLPInspect.LocalDbConnection, cmd, modLPInspect.Setup.OcsDatabaseName)

        ' Only the first row is read; any further rows with the same chart and symd are ignored.
        If dtR.Rows.Count > 0 Then
            Dim dR As DataRow = dtR.Rows(0)
            ' The assignments below run after ListRecordItemsSet, so for these seven fields they
            ' set the final value whenever the column is not NULL.
            ListRecordItemsSet(patientR, dR, "ll_")
            With patientR
                If Not IsDBNull(dR("ll_chart")) Then .Chart = Trim(dR("ll_chart") & "")
                If Not IsDBNull(dR("ll_ibymd")) Then .AdmitDate = Trim(dR("ll_ibymd") & "")
                If Not IsDBNull(dR("ll_symd")) Then .Symd = Trim(dR("ll_symd") & "")
                If Not IsDBNull(dR("ll_wymd")) Then .WrittenDate = Trim(dR("ll_wymd") & "")
                ' ll_adl is assigned as it comes, without Trim or string concatenation, unlike the
                ' other fields here.
                If Not IsDBNull(dR("ll_adl")) Then .Adl2 = dR("ll_adl")
                If Not IsDBNull(dR("ll_status1")) Then .status1 = Trim(dR("ll_status1") & "")
                If Not IsDBNull(dR("ll_status2")) Then .status2 = Trim(dR("ll_status2") & "")
            End With
        End If

        dtR = Nothing
    End Sub

End Class
