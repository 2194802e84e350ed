Partial Class NS_SurgicalSiteInfection

    ' The form's fields under their labels. A field's column in table SurgicalSiteInfection is its id less "txt".
    Private Function Fields() As Dictionary(Of String, HtmlInputText)
        ' Built anew on every call, with each control as it stands at that moment. Columns and
        ' parameters are paired by name, so entry order only decides which empty field the save
        ' handler names first.
        Return New Dictionary(Of String, HtmlInputText) From {
            {"Primary Procedure", txtProcedure}, {"Date of Procedure", txtProDate}, {"Duration of Procedure", txtDur},
            {"Whether Single or Mutilple Procedure", txtWhether}, {"Diabetes Mellitus", txtDm}, {"Glycosylated", txtHb},
            {"Obesity", txtObsety}, {"Anemia", txtAnemia}, {"Post Operative Infection", txtInfection},
            {"Length of Stay", txtstay}, {"Clinical Assessment", txtCli}, {"Routine Examination", txtRout},
            {"Observations", txtObs}, {"Antibiotics Given", txtAnti}, {"Prophylactic Antibiotics", txtProp},
            {"Symptoms", txtSym}}
    End Function

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Loads only on the first GET. On a postback the posted values stay, so a reload here
        ' would overwrite the user's edits.
        If Not IsPostBack Then LoadRecord()
    End Sub

    Protected Sub btnPILoad_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnPILoad.ServerClick
        ' Replaces the posted values with the saved record when one exists; with no record, the
        ' posted values stay.
        LoadRecord()
    End Sub

    Protected Sub btnSave_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.ServerClick
        For Each field In Fields()
            ' Trim makes whitespace-only input count as empty. The first empty field, skipping
            ' Glycosylated and Anemia, stops the save before any database work.
            If field.Value IsNot txtHb AndAlso field.Value IsNot txtAnemia AndAlso field.Value.Value.Trim() = "" Then
                Alert("Please enter " & field.Key & ".")
                Return
            End If
        Next
        ' Drops "txt": "txtProDate" becomes "ProDate", and "txtstay" becomes "stay".
        Dim columns = Fields().Values.Select(Function(field) field.ID.Substring(3)).ToArray()
        Using connection = Connect(), command = connection.CreateCommand()
            ' An empty key means no saved record. The INSERT returns SQLite's last_insert_rowid,
            ' while the UPDATE returns @SurNo itself. Either way the scalar becomes hidSurNo, so
            ' the next save updates the same row.
            If hidSurNo.Value = "" Then
                command.CommandText = "INSERT INTO SurgicalSiteInfection (Pt_No, OPIP, VisitNo, DoCode, " & String.Join(", ", columns) &
                    ") VALUES (@Pt_No, @OPIP, @VisitNo, @DoCode, @" & String.Join(", @", columns) & "); SELECT last_insert_rowid()"
            Else
                command.CommandText = "UPDATE SurgicalSiteInfection SET " &
                    String.Join(", ", columns.Select(Function(column) column & " = @" & column)) & " WHERE SurNo = @SurNo; SELECT @SurNo"
            End If
            AddVisit(command)
            For Each field In Fields().Values
                AddParameter(command, "@" & field.ID.Substring(3), field.Value)
            Next
            AddParameter(command, "@SurNo", hidSurNo.Value)
            hidSurNo.Value = command.ExecuteScalar().ToString()
        End Using
        ' Reached only when the write did not throw.
        Alert("Saved Successfully.")
    End Sub

    ' Fills the form from the record saved for the patient's visit that the query names, if there is one.
    Private Sub LoadRecord()
        Using connection = Connect(), command = connection.CreateCommand()
            ' DoCode is not part of the match. With OPIP=IP, a query with IpNo=I1 and VisitNo=V2
            ' still finds a row saved with IpNo=I1 and VisitNo=V1, because @VisitNo takes IpNo.
            ' When several rows match, the first one read wins.
            command.CommandText = "SELECT * FROM SurgicalSiteInfection WHERE Pt_No = @Pt_No AND OPIP = @OPIP AND VisitNo = @VisitNo"
            AddVisit(command)
            Using reader = command.ExecuteReader()
                ' With no row, the fields and hidSurNo keep their current values.
                If reader.Read() Then
                    hidSurNo.Value = reader("SurNo").ToString()
                    For Each field In Fields().Values
                        ' A NULL column yields DBNull, whose ToString is "", so the field shows
                        ' empty.
                        field.Value = reader(field.ID.Substring(3)).ToString()
                    Next
                End If
            End Using
        End Using
    End Sub

    ' The patient's visit: VisitNo for an out-patient (OPIP=OP), IpNo for an in-patient.
    Private Sub AddVisit(ByVal command As DbCommand)
        AddParameter(command, "@Pt_No", Request("pt_no"))
        AddParameter(command, "@OPIP", Request("OPIP"))
        ' For example, OPIP=OP, VisitNo=V1, IpNo=I1 binds V1, while OPIP=IP binds I1. Any OPIP
        ' other than exactly "OP" takes IpNo.
        AddParameter(command, "@VisitNo", If(Request("OPIP") = "OP", Request("VisitNo"), Request("IpNo")))
        AddParameter(command, "@DoCode", Request("DoCode"))
    End Sub

    Private Shared Sub AddParameter(ByVal command As DbCommand, ByVal name As String, ByVal value As String)
        Dim parameter = command.CreateParameter()
        parameter.ParameterName = name
        ' A missing query value (Nothing) is stored as DBNull, while an empty string stays "".
        parameter.Value = If(value, DBNull.Value)
        command.Parameters.Add(parameter)
    End Sub

    Private Shared Function Connect() As DbConnection
        ' If the web config has no "EMR" entry, setting is Nothing and the next line throws.
        Dim setting = WebConfigurationManager.ConnectionStrings("EMR")
        Dim connection = DbProviderFactories.GetFactory(setting.ProviderName).CreateConnection()
        connection.ConnectionString = setting.ConnectionString
        ' Returned already open; every caller disposes it in a Using block.
        connection.Open()
        Return connection
    End Function

    Private Sub Alert(ByVal message As String)
        ' Registered against UpdatePanel1 so the script runs after an async postback. The fixed
        ' key "Alert" keeps only the first alert registered in a request, and each handler path
        ' registers at most one.
        ScriptManager.RegisterStartupScript(UpdatePanel1, UpdatePanel1.GetType(), "Alert", "alert('" & HttpUtility.JavaScriptStringEncode(message) & "');", True)
    End Sub

End Class
