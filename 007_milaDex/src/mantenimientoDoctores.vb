''' <summary>
''' Keeps the doctor list (auxiliary table entries of type 1) editable in a grid. Loading binds the
''' grid to the first table returned by listaId(1). Finishing a cell edit saves that row through
''' actualiza, and a newly inserted row then receives its id. Deleting a row is stopped when
''' loadPorDoctor finds patients for that doctor, and otherwise removes the row from the database
''' first.
''' </summary>
Public Class mantenimientoDoctores
    Inherits milaDex.controlBase
    Private Sub mantenimientoDoctores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.oNegocio = New negocio.tablasAuxiliaresCN
        With CType(Me.oNegocio, negocio.tablasAuxiliaresCN)
            ' With column generation off, only the columns defined on the grid are shown, so cells
            ' named ID and NOM must exist there.
            Me.oGrdDoctores.AutoGenerateColumns = False
            Me.oGrdDoctores.DataSource = .listaId(1).Tables(0)
        End With
    End Sub

    Private Sub oGrdDoctores_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles oGrdDoctores.CellEndEdit
        Try
            Dim oEntidad As New Entidades.tablasAuxiliaresCE

            ' Only a Nothing ID skips saving; a DBNull ID passes this test.
            If Not Nothing Is Me.oGrdDoctores.Rows(e.RowIndex).Cells("ID").Value Then
                ' For DBNull, ToString gives an empty string and Val turns it into 0, which is the
                ' insert case tested below.
                oEntidad.id = Val(Me.oGrdDoctores.Rows(e.RowIndex).Cells("ID").Value.ToString)
                oEntidad.descripcion = Me.oGrdDoctores.Rows(e.RowIndex).Cells("NOM").Value
                oEntidad.tipo = 1
                Me.oNegocio.actualiza(oEntidad)
                ' A row added in the grid holds DBNull as ID, so it was inserted: it takes its new id.
                If oEntidad.id = 0 Then Me.oGrdDoctores.Rows(e.RowIndex).Cells("ID").Value = CType(Me.oNegocio, negocio.tablasAuxiliaresCN).listaId(1).Tables(0).Compute("max(tab_id)", "")
                MsgBox("Doctor actualizado")
            End If

        Catch ex As Exception
            general.errores.envioLog.envioEx(ex, "", True)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub oGrdDoctores_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles oGrdDoctores.UserDeletingRow
        Try
            If MsgBox("Seguro que desea dar de baja el doctor " & e.Row.Cells("NOM").Value & "?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                Dim oEntidad As New Entidades.tablasAuxiliaresCE
                oEntidad.id = e.Row.Cells("id").Value
                Dim oNegocioP As New negocio.pacientesCN
                Dim ds As DataSet = oNegocioP.loadPorDoctor(oEntidad.id)
                ' Any patient row returned blocks the deletion.
                If ds.Tables(0).Rows.Count > 0 Then

                    With CType(Me.oNegocio, negocio.tablasAuxiliaresCN)
                        Me.oGrdDoctores.AutoGenerateColumns = False
                        Me.oGrdDoctores.DataSource = .listaId(1).Tables(0)
                    End With
                    Throw New Exception("No se puede dar de baja, tiene pacientes asignados")
                End If
                ' The database delete runs before the grid removes the row, so an exception here
                ' cancels the removal in the catch.
                Me.oNegocio.delete(oEntidad)
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            ' A refused or failed deletion keeps the row in the grid, as the database keeps it.
            e.Cancel = True
            general.errores.envioLog.envioEx(ex, "", True)
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
