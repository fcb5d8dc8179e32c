Partial Public Class EMR_EMROPDiagnosisLog
    Inherits System.Web.UI.Page

    Protected ScriptManager1 As ScriptManager
    Protected divLoadMessage As UpdateProgress
    Protected UpdatePanel1 As UpdatePanel
    Protected form1 As HtmlForm
    Protected lblFortxtPatientID As HtmlGenericControl
    Protected txtPatientID As HtmlInputText
    Protected lblFortxtPatientName As HtmlGenericControl
    Protected txtPatientName As HtmlInputText
    Protected txtDateFrom As HtmlInputText
    Protected txtDateTo As HtmlInputText
    ''' <summary>
    ''' WithEvents is what lets the Handles clauses on btnSearch_ServerClick and
    ''' btnClear_ServerClick attach to these two buttons.
    ''' </summary>
    Protected WithEvents btnSearch As HtmlInputSubmit
    Protected WithEvents btnClear As HtmlInputButton
    Protected lblpatNo As HtmlGenericControl
    Protected txtPatNo As Label
    Protected lblPatName As HtmlGenericControl
    Protected txtPatName As HtmlGenericControl
    Protected lblSex As HtmlGenericControl
    Protected txtSex As HtmlGenericControl
    Protected lblAge As HtmlGenericControl
    Protected txtAge As HtmlGenericControl
    Protected txtDoCode As HtmlGenericControl
    Protected hdnMtbslno As HtmlInputHidden
    Protected RptrOPDiagLog As Repeater
    Protected DivOPDiagLogMsg As HtmlGenericControl

    ''' <summary>
    ''' Both date boxes are set to today only on the first request; on a postback they keep what was
    ''' posted, so a search reads the user's dates.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            SetDatesToToday()
        End If
    End Sub

    ''' <summary>
    ''' The query is built from only the non-blank criteria, each bound as a parameter, and the rows
    ''' are bound to the repeater. The patient banner is refilled only when an ID was given.
    ''' Example: ID blank, From 01/03/2025 and To 31/03/2025 give WHERE TRUE AND d.ent_date &gt;=
    ''' 2025-03-01 AND d.ent_date &lt; 2025-04-01.
    ''' </summary>
    Protected Sub btnSearch_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.ServerClick
        Dim patientId As String = txtPatientID.Value.Trim()
        ' WHERE TRUE lets each optional criterion below be appended as " AND ..." in any
        ' combination. The inner joins drop any diagnosis whose patient, ICD code or user row is
        ' absent.
        Dim sql As String = "SELECT d.pt_no, p.ptc_ptname, d.icd_code, i.icc_desc, d.odn_primary AS ""PRIMARY"", d.odn_report, d.edt_date, d.ent_date, u.usc_name" &
            " FROM odn_op_diagnoses d JOIN ptc_patients p ON p.pt_no = d.pt_no JOIN icc_icd_codes i ON i.icd_code = d.icd_code" &
            " JOIN usc_users u ON u.usc_code = d.usc_code WHERE TRUE"
        ' The command starts with empty text because sql is still growing; CommandText is set only
        ' after every condition is added.
        Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("EMR").ConnectionString), cmd As New NpgsqlCommand("", con)
            If patientId <> "" Then
                sql &= " AND d.pt_no = @pt_no"
                cmd.Parameters.AddWithValue("pt_no", patientId)
            End If
            If txtPatientName.Value.Trim() <> "" Then
                ' Lower-casing both sides makes this a case-insensitive substring match anywhere
                ' in the name, and strpos treats % and _ in the input literally.
                sql &= " AND strpos(lower(p.ptc_ptname), lower(@ptc_ptname)) > 0"
                cmd.Parameters.AddWithValue("ptc_ptname", txtPatientName.Value.Trim())
            End If
            If txtDateFrom.Value.Trim() <> "" Then
                sql &= " AND d.ent_date >= @date_from"
                ' Text not in exactly this pattern throws here, and nothing in this handler
                ' catches it.
                cmd.Parameters.AddWithValue("date_from", Date.ParseExact(txtDateFrom.Value.Trim(), "dd/MM/yyyy", CultureInfo.InvariantCulture))
            End If
            If txtDateTo.Value.Trim() <> "" Then
                sql &= " AND d.ent_date < @date_to"
                ' One day is added and the comparison is strict, so To covers the whole day. To
                ' 20/02/2025 becomes < 2025-02-21 00:00, which keeps 20 Feb 23:59 and drops 21 Feb
                ' 00:00.
                cmd.Parameters.AddWithValue("date_to", Date.ParseExact(txtDateTo.Value.Trim(), "dd/MM/yyyy", CultureInfo.InvariantCulture).AddDays(1))
            End If
            cmd.CommandText = sql & " ORDER BY d.ent_date DESC"
            Dim log As New DataTable()
            con.Open()
            log.Load(cmd.ExecuteReader())
            RptrOPDiagLog.DataSource = log
            RptrOPDiagLog.DataBind()
            ' The message shows only when no rows came back, and is emptied otherwise.
            DivOPDiagLogMsg.InnerText = IIf(log.Rows.Count = 0, "No Records Found", "")

            ' The banner is blanked first, so a name-only search, or an ID with no patient row,
            ' leaves nothing from an earlier search.
            ShowPatient("", "", "", "")
            If patientId <> "" Then
                ' Any sex other than 'M' is shown as Female. The age is whole years, so someone
                ' whose 40th birthday is tomorrow shows 39.
                Using patient As New NpgsqlCommand("SELECT pt_no, ptc_ptname, CASE ptc_sex WHEN 'M' THEN 'Male' ELSE 'Female' END," &
                        " date_part('year', age(current_date, ptc_dob)) FROM ptc_patients WHERE pt_no = @pt_no", con)
                    patient.Parameters.AddWithValue("pt_no", patientId)
                    Using reader As NpgsqlDataReader = patient.ExecuteReader()
                        If reader.Read() Then ShowPatient(reader(0), reader(1), reader(2), reader(3))
                    End Using
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Clear resets the criteria and sets both dates back to today. It also empties the banner, the
    ''' repeater (binding Nothing renders no rows) and the message.
    ''' </summary>
    Protected Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.ServerClick
        txtPatientID.Value = ""
        txtPatientName.Value = ""
        SetDatesToToday()
        ShowPatient("", "", "", "")
        RptrOPDiagLog.DataSource = Nothing
        RptrOPDiagLog.DataBind()
        DivOPDiagLogMsg.InnerText = ""
    End Sub

    Private Sub SetDatesToToday()
        ' This is the same dd/MM/yyyy pattern that btnSearch_ServerClick parses, so the default
        ' dates can be searched unchanged.
        txtDateFrom.Value = Format(Today, "dd/MM/yyyy")
        txtDateTo.Value = txtDateFrom.Value
    End Sub

    ''' <summary>
    ''' txtPatNo is a Label, so it takes Text; the other three take InnerText.
    ''' </summary>
    Private Sub ShowPatient(ByVal patientNo As String, ByVal patientName As String, ByVal gender As String, ByVal age As String)
        txtPatNo.Text = patientNo
        txtPatName.InnerText = patientName
        txtSex.InnerText = gender
        txtAge.InnerText = age
    End Sub

End Class
