#Region " Imports "

Imports System.Web.UI

Imports Cylaza.Sysatro.CAS.BOL
Imports Cylaza.Sysatro.CAS.Domain

#End Region

Partial Public Class NS_RelieveRequestClose

    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Lets a nurse-station user close a patient's relieve request. On first load, the release date
    ''' is filled with the current time and locked, and a hidden flag becomes "Y" only when the
    ''' user's menu rights include RELDATEEDIT. On save, the close routine does the following in
    ''' order: re-stamps the date unless that right is held, rejects release dates earlier than the
    ''' request date from the query string, closes the in-patient request, and then updates
    ''' nurse-station status with the same date. Messages reach the browser as registered script
    ''' blocks.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            Dim GF As New GenFunction
            GF.CheckSession()
            txtRelDate.Value = DateTime.Now.ToString("dd/MM/yyyy hh:mm:ss tt", System.Globalization.CultureInfo.InvariantCulture)
            txtRelDate.Disabled = True
            hdnRelDateEdit.Value = "N"
            If LoadSpecificRights() Then
                hdnRelDateEdit.Value = "Y"
            End If
        End If
    End Sub

    Private Function RelieveRequestClose() As Boolean
        Dim ipBLL As New InPatientBLL
        Dim NSBLL As New NurseStationBLL
        Dim GF As New GenFunction
        Dim dRelDate As DateTime
        Dim reqDate As DateTime
        Try
            If chkReq_Close.Checked = True Then


                ' Without the right, the submitted value is replaced by the current server time,
                ' so only holders can supply their own date.
                If Not LoadSpecificRights() Then
                    txtRelDate.Value = DateTime.Now.ToString("dd/MM/yyyy hh:mm:ss tt", System.Globalization.CultureInfo.InvariantCulture)
                End If
                If Not txtRelDate.Value = "" Then GF.ConvertToDate(txtRelDate.Value, dRelDate, "dd/MM/yyyy hh:mm:ss tt")
                ' The release date is parsed as 12-hour time with AM/PM and the request date as
                ' 24-hour time. An empty string leaves that variable at DateTime.MinValue.
                If Not Request("Req_Date") = "" Then GF.ConvertToDate(Request("Req_Date"), reqDate, "dd/MM/yyyy HH:mm:ss")

                ' With a request at 14:00:00 and a release at 01:30:00 PM (13:30), the release is
                ' earlier, so the close is refused.
                If dRelDate < reqDate Then
                    RunScript("ShowError('Warning','Release date must be greater than release request date');")
                    RunScript("InsertPatDet();LoadDatepicker();")
                    ' Unchecking forces the user to re-confirm before saving again.
                    chkReq_Close.Checked = False
                    Return False
                End If

                Dim sStatus As Boolean = ipBLL.RelieveRequestClose(Request("Ip_no"), Request("Ipc_Slno"), txtRemarks.Value, dRelDate)
                If sStatus Then
                    ' Runs only after the in-patient close reports success, and reuses dRelDate so
                    ' both records carry one date.
                    NSBLL.RRUpdateStatus(Request("Ip_no"), Request("Pt_no"), Request("BD_CODE"), Request("RT_CODE"), dRelDate)
                    Return True
                End If
            Else
                RunScript("ShowError('Warning','Mark issue relieve request');")
                RunScript("InsertPatDet();LoadDatepicker();")
                Return False
            End If
        Catch ex As Exception
            GF.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Request is not Closed');")
            Return False
        End Try
    End Function

    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btnSettingSave.ServerClick
        Dim UpdateStatus As Boolean
        UpdateStatus = RelieveRequestClose()
        ' Failure paths have already registered their own messages, so only success adds a script
        ' here.
        If UpdateStatus = True Then
            RunScript("ShowSuccess();")
        End If
    End Sub

    Private Sub RunScript(ByVal Script As String)
        ' The key joins a timestamp with Rnd, so the two scripts registered within one request get
        ' different keys.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub

    Private Function LoadSpecificRights() As Boolean
        Dim MBLL As New MenuBLL
        Dim GF As New GenFunction
        Dim dtUserPrevileges As New DataTable
        Try
            dtUserPrevileges = MBLL.GetUserMenuData(Session("HoCode"), Session("UserCode"), Session("UserName"), "NS", "S", "")
            If dtUserPrevileges.Rows.Count > 0 Then
                Dim dr As DataRow
                For Each dr In dtUserPrevileges.Select()
                    ' DBNull is turned into an empty string, so such rows never match.
                    If IIf(IsDBNull(dr("CMENU_UNIQUEID")) = True, "", dr("CMENU_UNIQUEID")) = "RELDATEEDIT" Then
                        Return True
                    End If
                Next
            End If
            Return False
        Catch ex As Exception
            GF.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            ' Any failure is treated as the user lacking the right.
            Return False
        End Try
    End Function

End Class
