Imports MySqlConnector
' The forms share one X display and the tests share one database: run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestHelpers

    ''' <summary>A copy of the shipped sample template, changed by replacing text.</summary>
    Function SampleTemplate(ParamArray replacements As String()) As String
        Dim text As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "delivery-note.txt"))
        For i As Integer = 0 To replacements.Length - 1 Step 2
            text = text.Replace(replacements(i), replacements(i + 1))
        Next
        Dim copy As String = Path.GetTempFileName()
        File.WriteAllText(copy, text)
        Return copy
    End Function

    ''' <summary>Empties 公司信息, then inserts the given row (名称, 简称, 地址, 邮编) if any.</summary>
    Sub SetCompany(ParamArray row As String())
        Using conn As New MySqlConnection(DatabaseHelper.GetConnectionString())
            conn.Open()
            Call New MySqlCommand("delete from 公司信息", conn).ExecuteNonQuery()
            If row.Length > 0 Then
                Dim cmd As New MySqlCommand("insert into 公司信息 (公司名称, 公司简称, 公司地址, 公司邮编) values (@a, @b, @c, @d)", conn)
                For i As Integer = 0 To 3
                    cmd.Parameters.AddWithValue("@" & "abcd"(i), row(i))
                Next
                cmd.ExecuteNonQuery()
            End If
        End Using
    End Sub

    Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The text lines that the designer stand-in shows.</summary>
    Function DesignerBox(ByVal form As Form) As TextBox
        Return CType(Find(Of AxgrdesLib.AxGRDesigner)(form, "AxGRDesigner1").Controls(0), TextBox)
    End Function

    ''' <summary>Runs action while a timer closes every form it opens (message boxes, dialogs); returns how many.</summary>
    Function CloseNewForms(ByVal action As Action) As Integer
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim closed As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If Not before.Contains(f) Then f.Close() : closed.Add(f)
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return closed.Count
    End Function

End Module
