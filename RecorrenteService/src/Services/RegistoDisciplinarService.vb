' Reads, saves and deletes a student's disciplinary records and the per-school lists of reasons
' and penalties those records point to, using SubSonic queries and active-record objects. Listing
' methods turn DataSet rows into DTOs, adding the reason and penalty codes by loading each
' referenced row. Save methods build an active-record object from a primary key, copy the fields
' onto it and call Save. Before a reason or penalty is deleted, the caller can check whether any
' disciplinary record still refers to it.
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports SubSonic

Namespace Services
Public Class RegistoDisciplinarService

    ''' <summary>
    ''' Returns every disciplinary record of one student, oldest first, with the reason and penalty
    ''' codes filled in, so the caller can show them without further lookups.
    ''' </summary>
    Public Function DaListaRegistoDisciplinarAluno(ByVal IDAluno As Integer) As List(Of DTORegistoDisciplinar)

        Dim l As New List(Of DTORegistoDisciplinar)

        Dim ds As DataSet
        ds = DAL.DB.Select().From(DAL.RegistoDisciplinar.Schema).Where(DAL.RegistoDisciplinar.Columns.Fk_Aluno).IsEqualTo(IDAluno).OrderAsc(DAL.RegistoDisciplinar.Columns.DataOcorrencia).ExecuteDataSet

        For Each drEntry As DataRow In ds.Tables(0).Rows
            Dim drDescMotivo As String = ""
            Dim drDescPena As String = ""
            Dim drDataPena As String = ""

            ' The reason is loaded without an IsNew check, so a missing reason row yields whatever
            ' Codigo a blank object holds.
            drDescMotivo = New MotivoDisciplinar(CInt(drEntry("FK_MotivoDisciplinar"))).Codigo

            ' A penalty is optional here: when no row matches the key, IsNew is true and the
            ' description stays empty.
            Dim p As New PenaDisciplinar(CInt(drEntry("FK_PenaDisciplinar")))
            If Not p.IsNew Then
                drDescPena = p.Codigo
            End If

            ' A null DataPena stays as an empty string. Otherwise the date, cut to midnight, is
            ' implicitly converted to text for the DTO's string field.
            If drEntry("DataPena") IsNot System.DBNull.Value Then
                drDataPena = UtilService.CDateMinha(drEntry("DataPena")).Date
            End If

            l.Add(New DTORegistoDisciplinar(drEntry("PK_RegistoDisciplinar"), drEntry("FK_Escola"), drEntry("FK_Aluno"), drEntry("FK_Turma"), drEntry("FK_Matricula"), UtilService.CDateMinha(drEntry("DataOcorrencia")).Date, drEntry("FK_MotivoDisciplinar"), drDescMotivo, drEntry("NumProcessoDisciplinar"), drEntry("FK_PenaDisciplinar"), drDescPena, drDataPena, drEntry("Observacoes")))
        Next

        Return l

    End Function
    ''' <summary>
    ''' Returns one record for editing. When the key matches no row, the loop never runs and the
    ''' caller gets a blank record for the given student, class, enrolment and school, dated today.
    ''' </summary>
    Public Function DaLinhaRegistoDisciplinarAluno(ByVal IDRegistoDisciplinar As Integer, ByVal IDAluno As Integer, ByVal IDTurma As Integer, ByVal IDMatricula As Integer, ByVal IDEscola As Integer) As DTORegistoDisciplinar

        ' These defaults are the form's starting values for a new record; the loop below
        ' overwrites all of them when a row is found.
        Dim d As New DTORegistoDisciplinar(IDRegistoDisciplinar, IDEscola, IDAluno, IDTurma, IDMatricula, Date.Now.Date, 0, "", "", 0, "", "", "")

        Dim ds As DataSet
        ds = DAL.DB.Select().From(DAL.RegistoDisciplinar.Schema).Where(DAL.RegistoDisciplinar.Columns.Pk_RegistoDisciplinar).IsEqualTo(IDRegistoDisciplinar).ExecuteDataSet

        ' The query is filtered by primary key, so at most one row is expected here.
        For Each drEntry As DataRow In ds.Tables(0).Rows
            Dim drDescMotivo As String = ""
            Dim drDescPena As String = ""
            Dim drDataPena As String = ""

            drDescMotivo = New MotivoDisciplinar(CInt(drEntry("FK_MotivoDisciplinar"))).Codigo

            Dim p As New PenaDisciplinar(CInt(drEntry("FK_PenaDisciplinar")))
            If Not p.IsNew Then
                drDescPena = p.Codigo
            End If

            If drEntry("DataPena") IsNot System.DBNull.Value Then
                drDataPena = UtilService.CDateMinha(drEntry("DataPena")).Date
            End If

            d.PK_RegistoDisciplinar = drEntry("PK_RegistoDisciplinar")

            d.FK_Escola = drEntry("FK_Escola")
            d.FK_Aluno = drEntry("FK_Aluno")
            d.FK_Turma = drEntry("FK_Turma")
            d.FK_Matricula = drEntry("FK_Matricula")
            d.DataOcorrencia = UtilService.CDateMinha(drEntry("DataOcorrencia")).Date
            d.FK_MotivoDisciplinar = drEntry("FK_Motivodisciplinar")
            d.DescricaoMotivo = drDescMotivo
            d.NumProcessoDisciplinar = drEntry("NumProcessoDisciplinar")
            d.FK_PenaDisciplinar = drEntry("FK_PenaDisciplinar")
            d.DescricaoPena = drDescPena
            d.DataPena = drDataPena
            d.Observacoes = drEntry("Observacoes")

        Next

        Return d

    End Function
    ''' <summary>
    ''' Inserts or updates one record. The DataPena string is parsed here so that a blank value can
    ''' mean no penalty date.
    ''' </summary>
    Public Sub GravaRegistoDisciplinar(ByVal IDRegistoDisciplinar As Integer, ByVal IDEscola As Integer, ByVal IDAluno As Integer, ByVal IDTurma As Integer, ByVal IDMatricula As Integer, ByVal DataOcorrencia As Date, ByVal IDMotivo As Integer, ByVal ProcessoDisciplinar As String, ByVal IDPena As Integer, ByVal DataPena As String, ByVal Observacoes As String)

        ' Loading by key gives the stored record when it exists and a new, unsaved object
        ' otherwise, so the single Save below serves as both insert and update.
        Dim objR As New RegistoDisciplinar(IDRegistoDisciplinar)

        objR.Fk_Escola = IDEscola
        objR.Fk_Aluno = IDAluno
        objR.Fk_Turma = IDTurma
        objR.Fk_Matricula = IDMatricula
        objR.DataOcorrencia = DataOcorrencia.Date
        objR.Fk_MotivoDisciplinar = IDMotivo
        objR.NumProcessoDisciplinar = ProcessoDisciplinar
        objR.Fk_PenaDisciplinar = IDPena
        ' Trim makes a whitespace-only value such as "  " count as empty, which marks the column
        ' as having no value instead of trying to parse it.
        If Trim(DataPena) = "" Then
            objR.DataPenaHasValue = False
        Else
            objR.DataPena = UtilService.CDateMinha(DataPena).Date
        End If
        objR.Observacoes = Observacoes

        objR.Save()

    End Sub


    ''' <summary>
    ''' Lists one school's penalties sorted by code; only the key, code and description are copied
    ''' to each DTO.
    ''' </summary>
    Public Function DaListaPenasDisciplinares(ByVal IDEscola As Integer) As List(Of DTOPenaDisciplinar)
        Dim lp As New List(Of DTOPenaDisciplinar)

        Dim ds As DataSet
        ds = DAL.DB.Select().From(DAL.PenaDisciplinar.Schema).Where(DAL.PenaDisciplinar.Columns.Fk_Escola).IsEqualTo(IDEscola).OrderAsc(DAL.PenaDisciplinar.Columns.Codigo).ExecuteDataSet

        For Each drEntry As DataRow In ds.Tables(0).Rows
            lp.Add(New DTOPenaDisciplinar(drEntry("PK_PenaDisciplinar"), drEntry("Codigo"), drEntry("Descricao")))
        Next

        Return lp
    End Function
    ''' <summary>
    ''' Same pattern as the penalty list, applied to the school's reasons.
    ''' </summary>
    Public Function DaListaMotivosDisciplinares(ByVal IDEscola As Integer) As List(Of DTOMotivoDisciplinar)
        Dim lp As New List(Of DTOMotivoDisciplinar)

        Dim ds As DataSet
        ds = DAL.DB.Select().From(DAL.MotivoDisciplinar.Schema).Where(DAL.MotivoDisciplinar.Columns.Fk_Escola).IsEqualTo(IDEscola).OrderAsc(DAL.MotivoDisciplinar.Columns.Codigo).ExecuteDataSet

        For Each drEntry As DataRow In ds.Tables(0).Rows
            lp.Add(New DTOMotivoDisciplinar(drEntry("PK_MotivoDisciplinar"), drEntry("Codigo"), drEntry("Descricao")))
        Next

        Return lp
    End Function
    Public Sub ApagaRegistoDisciplinar(ByVal IDRegisto As Integer)
        RegistoDisciplinar.Delete(IDRegisto)
    End Sub

    ''' <summary>
    ''' Returns True only when no disciplinary record refers to this penalty, so deleting it cannot
    ''' leave records pointing to a missing row.
    ''' </summary>
    Public Function VerificaPodeApagarPenaDisciplinar(ByVal IDPena As Integer) As Boolean

        Dim ds As DataSet
        ds = DAL.DB.Select(DAL.RegistoDisciplinar.Columns.Pk_RegistoDisciplinar).From(DAL.RegistoDisciplinar.Schema).Where(DAL.RegistoDisciplinar.Columns.Fk_PenaDisciplinar).IsEqualTo(IDPena).ExecuteDataSet

        If ds.Tables(0).Rows.Count = 0 Then
            Return True
        Else
            ' The first row's single selected column is the record key. A null there is also
            ' treated as no reference.
            If ds.Tables(0).Rows.Item(0).Item(0) Is System.DBNull.Value Then
                Return True
            Else
                Return False
            End If

        End If

    End Function
    ''' <summary>
    ''' Same test as for penalties, applied to the reason column of the disciplinary records.
    ''' </summary>
    Public Function VerificaPodeApagarMotivoDisciplinar(ByVal IDMotivo As Integer) As Boolean
        Dim ds As DataSet
        ds = DAL.DB.Select(DAL.RegistoDisciplinar.Columns.Pk_RegistoDisciplinar).From(DAL.RegistoDisciplinar.Schema).Where(DAL.RegistoDisciplinar.Columns.Fk_MotivoDisciplinar).IsEqualTo(IDMotivo).ExecuteDataSet
        If ds.Tables(0).Rows.Count = 0 Then
            Return True
        Else
            If ds.Tables(0).Rows.Item(0).Item(0) Is System.DBNull.Value Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    Public Sub ApagaPenaDisciplinar(ByVal IDPena As Integer)
        PenaDisciplinar.Delete(IDPena)
    End Sub

    Public Sub ApagaMotivoDisciplinar(ByVal IDMotivo As Integer)
        MotivoDisciplinar.Delete(IDMotivo)
    End Sub

    ''' <summary>
    ''' Saves each DTO in the list in turn. The school always comes from the parameter, not the DTO,
    ''' so every saved item belongs to IDEscola.
    ''' </summary>
    Public Sub GravaMotivoDisciplinar(ByVal Lista As List(Of DTOMotivoDisciplinar), ByVal IDEscola As Integer)

        For Each it As DTOMotivoDisciplinar In Lista
            ' An existing key updates that reason, and a key with no row creates a new one. The
            ' DTO's Designacao is stored in the Descricao column.
            Dim objM As New MotivoDisciplinar(it.PK_MotivoDisciplinar)
            objM.Fk_escola = IDEscola
            objM.Codigo = it.Codigo
            objM.Descricao = it.Designacao
            objM.Save()
        Next

    End Sub

    ''' <summary>
    ''' Saves penalties the same way: each is updated or inserted by key and tied to the given
    ''' school.
    ''' </summary>
    Public Sub GravaPenaDisciplinar(ByVal Lista As List(Of DTOPenaDisciplinar), ByVal IDEscola As Integer)

        For Each it As DTOPenaDisciplinar In Lista
            Dim objP As New PenaDisciplinar(it.PK_PenaDisciplinar)
            objP.Fk_escola = IDEscola
            objP.Codigo = it.Codigo
            objP.Descricao = it.Designacao
            objP.Save()
        Next
    End Sub
End Class
End Namespace
