' Moves the catalogue references in students' identification data (parent professions, postal
' codes, vaccine types) off the Recorrente database's own lookup tables and onto the catalogues
' loaded through GalmelioDal and the MISI database. Run holds a shared lock and returns early when
' a tmp_D_Escola table shows the work was done. Otherwise it snapshots data with BackupData, calls
' RunProfissoes, RunPostais and RunVacinas in that order, then renames the old Recorrente tables
' with an _unused suffix. Each Run method loads both catalogues into memory and collects
' old-to-new ids in a dictionary, which becomes UPDATE statements against Inovar.
Imports GalmelioDal.DALMISI
Imports GalmelioDal.DALIDENT
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports System.Data
Public Class MigradorIdentificacao
    ''' <summary>
    ''' Shared across all instances, so concurrent Run calls in the same process run one after
    ''' another rather than interleaving backups, inserts and renames.
    ''' </summary>
    Private Shared _semaforo As New Object

    ''' <summary>
    ''' Typed row for the t_codigos_postais table. It is filled by ToTypedList from both the MISI
    ''' and the Recorrente copies, so Codigo and CP3 can be compared across databases.
    ''' </summary>
    Private Class CP
        Public Property ID As Integer
        Public Property Codigo As String
        Public Property CP3 As String
        Public Property Localidade As String

    End Class
    ''' <summary>
    ''' The tmp_D_Escola table serves as the completion marker: it exists only after BackupData has
    ''' run. When the Recorrente subsystem is absent there is nothing to migrate, so it also reports
    ''' True.
    ''' </summary>
    Function JaCorreuMigracao() As Boolean
        If Not GalmelioServices.SubSistema.TemRecorrente Then
            Return True
        End If
        Try
            ' Success of this probe is the signal. Any exception, including the table not
            ' existing, is treated as "not yet migrated" and yields False.
            GalmelioMais.Core.Sql.Q(BdItem.Recorrente, "select top(1) * from tmp_D_Escola")
            Return True
        Catch ex As Exception
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Order matters: the marker check guards against running twice, the backup must precede any
    ''' update, and the renames come last because RunPostais still queries t_codigos_postais on
    ''' Recorrente.
    ''' </summary>
    Sub Run()
        SyncLock _semaforo

            If JaCorreuMigracao() Then
                Return
            End If


            If GalmelioServices.SubSistema.TemRecorrente Then
                ' BackupData uses SELECT INTO, which creates tmp_D_Escola; from then on
                ' JaCorreuMigracao returns True.
                BackupData()
            End If


            RunProfissoes()
            RunPostais()
            RunVacinas()

            If GalmelioServices.SubSistema.TemRecorrente Then
                ' Each rename keeps the old table's data under a new name, so the original names
                ' are no longer available to later queries.
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_ProfissaoMISI, D_ProfissaoMISI_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename T_CODIGOS_POSTAIS, T_CODIGOS_POSTAIS_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_NacionalidadeMISI, D_NacionalidadeMISI_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_FreguesiasMISI, D_FreguesiasMISI_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_DistritosMISI, D_DistritosMISI_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_ConcelhosMISI, D_ConcelhosMISI_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_SituacaoEmpregoMISI, D_SituacaoEmpregoMISI_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_TipoTransporte, D_TipoTransporte_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_SistemaSaude, D_SistemaSaude_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_FormacaoAcademicaMISI, D_FormacaoAcademicaMISI_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_TipoAbonoFamilia, D_TipoAbonoFamilia_unused;")
                GalmelioMais.Core.Sql.X(bditem.Recorrente, "exec sp_rename D_TipoVacina, D_TipoVacina_unused;")
            End If


        End SyncLock
    End Sub

    ''' <summary>
    ''' Each statement is SELECT INTO, which creates the target table. Running it again against the
    ''' same database fails because the tmp_ tables already exist.
    ''' </summary>
    Private Sub BackupData()

        Sql.X(bditem.Recorrente, "select * into dbo.tmp_D_Escola from D_Escola")

        ' A cross-database join: the Recorrente database name comes from Sql.GetBdName, so only
        ' Inovar students with a matricula in Recorrente are copied.
        Sql.X(bditem.Inovar, "select i.* into dbo.tmp_I_IdentAluno_rec from I_IdentAluno i join " &
                Sql.GetBdName(BdItem.Recorrente) &
                ".dbo.M_Matricula" &
                " on PK_IdentAluno = FK_Aluno"
                )

        Sql.X(bditem.Recorrente, "select * into dbo.tmp_D_EncarregadoEducacao from D_EncarregadoEducacao")


    End Sub
    ''' <summary>
    ''' For each student, finds the father's and mother's profession in Recorrente by primary key,
    ''' matches it to the target catalogue by CodProf, and stores the target key in dictPai or
    ''' dictMae when it differs from the stored one.
    ''' </summary>
    Sub RunProfissoes()


        ' The key is the student id (PK_IdentAluno) and the value is the replacement profession
        ' key.
        Dim dictPai As New Dictionary(Of Integer, Integer)
        Dim dictMae As New Dictionary(Of Integer, Integer)

        Dim dbCodigos As New List(Of Profissao_Misi)
        dbCodigos = (New Profissao_MisiCollection).Load.GetList

        Dim dbRecCodigos As New List(Of ProfissaoMISI)
        If GalmelioServices.SubSistema.TemRecorrente Then
            dbRecCodigos = (New ProfissaoMISICollection).Load.GetList
        End If

        ' One row per student, holding the latest DataMatricula and tagged 'R'. Only 'R' rows are
        ' remapped below.
        Dim ult_mat As New DataTable
        If GalmelioServices.SubSistema.TemRecorrente Then
            ult_mat.Merge(
                Sql.Q(
                    BdItem.Recorrente,
                    "select FK_Aluno, max(DataMatricula) data, 'R' Tipo from M_Matricula group by FK_Aluno"))
        End If

        ult_mat.Sort("data")
        Dim alunos = ult_mat.Distinct("FK_Aluno")

        Dim encs As DataTable

        '1 - traducao da profissao

        encs = Sql.Q(BdItem.Inovar, "select pk_identaluno, codigo_socio_pai, codigo_socio_mae from i_identaluno where pk_identaluno in (@idaluno)",
                       Sql.Parameter("idaluno", alunos.ToCsv))

        For Each va In alunos
            Dim a = va
            Dim ult_matricula = ult_mat.Select("FK_Aluno = " & a).First
            If ult_matricula.Try("Tipo") <> "A" Then
                Dim enc = encs.Select("pk_identaluno = " & a).FirstOrDefault
                If enc IsNot Nothing Then
                    If ult_matricula.Try("Tipo") = "R" Then
                        ' Codigo_Socio_Pai and Codigo_Socio_Mae hold Recorrente profession keys.
                        ' Here they are resolved to full rows so the CodProf can be compared.
                        Dim ProfissaoEncPaiMISI = dbRecCodigos.FirstOrDefault(Function(x) x.Pk_ProfissaoMISI = enc.Try("Codigo_Socio_Pai", 0))
                        Dim ProfissaoEncMaeMISI = dbRecCodigos.FirstOrDefault(Function(x) x.Pk_ProfissaoMISI = enc.Try("Codigo_Socio_Mae", 0))

                        If ProfissaoEncPaiMISI IsNot Nothing Then
                            Dim prof = dbCodigos.FirstOrDefault(Function(x) x.CodProf = ProfissaoEncPaiMISI.CodProf)
                            ' When no target entry has that CodProf, one is created from the
                            ' Recorrente row. It is then added to dbCodigos so later students with
                            ' the same CodProf reuse it instead of inserting a duplicate.
                            If prof Is Nothing Then
                                prof = New Profissao_Misi With {
                                    .CodProf = ProfissaoEncPaiMISI.CodProf,
                                    .Profissao = ProfissaoEncPaiMISI.Profissao,
                                    .Classe_Id = ProfissaoEncPaiMISI.Classe_Id
                                }
                                prof.Save()
                                dbCodigos.Add(prof)
                                dictPai(a) = prof.Pk_ProfissaoMISI
                            Else
                                ' An update is recorded only when the keys differ. Example: the
                                ' father's code is 7, the Recorrente row 7 has CodProf "X", and
                                ' the target row with CodProf "X" has key 12, so dictPai(student)
                                ' = 12. If the target key were also 7, nothing would be written.
                                If ProfissaoEncPaiMISI.Pk_ProfissaoMISI <> prof.Pk_ProfissaoMISI Then
                                    dictPai(a) = prof.Pk_ProfissaoMISI
                                End If
                            End If
                        End If


                        If ProfissaoEncMaeMISI IsNot Nothing Then
                            Dim prof = dbCodigos.FirstOrDefault(Function(x) x.CodProf = ProfissaoEncMaeMISI.CodProf)
                            If prof Is Nothing Then
                                prof = New Profissao_Misi With {
                                    .CodProf = ProfissaoEncMaeMISI.CodProf,
                                    .Profissao = ProfissaoEncMaeMISI.Profissao,
                                    .Classe_Id = ProfissaoEncMaeMISI.Classe_Id
                                }
                                prof.Save()
                                dbCodigos.Add(prof)
                                dictMae(a) = prof.Pk_ProfissaoMISI
                            Else
                                If ProfissaoEncMaeMISI.Pk_ProfissaoMISI <> prof.Pk_ProfissaoMISI Then
                                    dictMae(a) = prof.Pk_ProfissaoMISI
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next


        ' All updates for each parent are joined with "; " and sent as a single batch through
        ' Sql.Q. The Any checks skip sending an empty statement.
        Dim sqlPai = String.Join("; ", dictPai.Select(Function(x) "update I_IdentAluno set Codigo_Socio_Pai = " & x.Value & " where PK_IdentAluno = " & x.Key))
        Dim sqlMae = String.Join("; ", dictMae.Select(Function(x) "update I_IdentAluno set Codigo_Socio_Mae = " & x.Value & " where PK_IdentAluno = " & x.Key))

        If dictPai.Any Then
            Sql.Q(bditem.Inovar, sqlPai)
        End If
        If dictMae.Any Then
            Sql.Q(bditem.Inovar, sqlMae)
        End If


    End Sub

    ''' <summary>
    ''' Same pattern as RunProfissoes, but it matches postal codes by the pair Codigo plus CP3, and
    ''' the student's ID_Codigo_Postal column is rewritten in batches.
    ''' </summary>
    Sub RunPostais()

        Dim dictCP As New Dictionary(Of Integer, Integer)

        Dim dbCP = Data.DataTables.ToTypedList(Of CP)(Sql.Q(BdItem.MISI, "select * from t_codigos_postais"))

        Dim dbRecCP As New List(Of CP)
        If GalmelioServices.SubSistema.TemRecorrente Then
            dbRecCP = Data.DataTables.ToTypedList(Of CP)(Sql.Q(BdItem.Recorrente, "select * from t_codigos_postais"))
        End If

        Dim ult_mat As New DataTable
        If GalmelioServices.SubSistema.TemRecorrente Then
            ult_mat.Merge(
                Sql.Q(
                    BdItem.Recorrente,
                    "select FK_Aluno, max(DataMatricula) data, 'R' Tipo from M_Matricula group by FK_Aluno"))
        End If

        ult_mat.Sort("data")
        Dim alunos = ult_mat.Distinct("FK_Aluno")

        ' Maps each student id to its current postal-code id. Students whose identification row is
        ' not returned are skipped by the ContainsKey check below.
        Dim alunos_cp = Data.DataTables.ToDictionary(Of Integer, Integer)(Sql.Q(BdItem.Inovar, "select pk_identaluno, ID_Codigo_Postal from i_identaluno where pk_identaluno in (@idalunos)",
                       Sql.Parameter("idalunos", alunos.ToCsv)), "pk_identaluno", "ID_Codigo_Postal")

        For Each va In alunos
            Dim a = va

            Dim ult_matricula = ult_mat.Select("FK_Aluno = " & a).First


            If ult_matricula.Try("Tipo") <> "A" Then
                If alunos_cp.ContainsKey(a) Then
                    Dim idcp = alunos_cp(a)

                    If ult_matricula.Try("Tipo") = "R" Then
                        Dim cp_rec = dbRecCP.FirstOrDefault(Function(x) x.ID = idcp)

                        If cp_rec IsNot Nothing Then
                            ' Both Codigo and CP3 must match. The same Codigo with a different CP3
                            ' is treated as a separate code and gets its own new row.
                            Dim cp_existente = dbCP.FirstOrDefault(Function(x) x.Codigo = cp_rec.Codigo And x.CP3 = cp_rec.CP3)
                            If cp_existente Is Nothing Then
                                Dim new_cp As New T_Codigos_Postai
                                new_cp.Codigo = cp_rec.Codigo
                                new_cp.CP3 = cp_rec.CP3
                                new_cp.Localidade = cp_rec.Localidade
                                new_cp.Save()
                                Dim copia As New CP
                                copia.ID = new_cp.Id
                                copia.Codigo = new_cp.Codigo
                                copia.CP3 = new_cp.CP3
                                copia.Localidade = new_cp.Localidade
                                ' The saved row is mirrored into dbCP with its new Id, so the next
                                ' student with the same Codigo and CP3 takes the else branch
                                ' instead of saving again.
                                dbCP.Add(copia)
                                dictCP(a) = new_cp.Id
                            Else
                                If cp_rec.ID <> cp_existente.ID Then
                                    dictCP(a) = cp_existente.ID
                                End If
                            End If
                        End If
                    End If

                End If

            End If
        Next

        ' The dictionary is not modified after this point, so every time this query is enumerated
        ' by Any, Count, Skip and Take it yields the same statements.
        Dim sqlCP = (From x In dictCP
                     Select "update I_IdentAluno set ID_Codigo_Postal = " & x.Value & " where PK_IdentAluno = " & x.Key)

        If sqlCP.Any Then
            ' Sends at most 200 updates per call. For example, 450 updates give i = 0, 200 and
            ' 400, so the batches hold 200, 200 and 50 statements.
            For i = 0 To sqlCP.Count - 1 Step 200
                Dim cons = sqlCP.Skip(i).Take(200)
                Sql.X(BdItem.Inovar, String.Join(";", cons))
            Next
        End If


    End Sub

    ''' <summary>
    ''' Remaps ID_Vacina on each I_BoletimVacinas row, keyed by PK_BoletimVacina rather than by
    ''' student. It matches Recorrente vaccine types to target ones by name, ignoring case, and
    ''' never creates a new type, so names with no match are left unchanged.
    ''' </summary>
    Sub RunVacinas()
        Dim dictVacina As New Dictionary(Of Integer, Integer)

        Dim dbVacina As List(Of GalmelioDal.DALIDENT.TipoVacina)
        dbVacina = (New GalmelioDal.DALIDENT.TipoVacinaCollection).Load.GetList

        Dim dbRecVacina As New List(Of TelsaTraDAL.DAL.TipoVacina)
        If GalmelioServices.SubSistema.TemRecorrente Then
            dbRecVacina = (New TelsaTraDAL.DAL.TipoVacinaCollection).Load.GetList
        End If

        ' Loads every vaccination record. The student list is derived from these rows, so students
        ' without vaccinations are never looked at.
        Dim alu_vac = Sql.Q(BdItem.Inovar, "select PK_BoletimVacina, id_aluno, ID_Vacina from I_BoletimVacinas")

        Dim alunos = alu_vac.Distinct("id_aluno")
        Dim ult_mat As DataTable

        ' When there are no vaccination rows, nothing runs and ult_mat is never created or read.
        If alunos.Any Then
            ult_mat = New DataTable
            If GalmelioServices.SubSistema.TemRecorrente Then
                ult_mat.Merge(
                    Sql.Q(
                        BdItem.Recorrente,
                        "select FK_Aluno, max(DataMatricula) data, 'R' Tipo from M_Matricula where fk_aluno in (@idalunos) group by FK_Aluno",
       Sql.Parameter("idalunos", alunos.ToCsv)))
            End If


            ult_mat.Sort("data")

            For Each va In alunos
                Dim a = va
                Dim rows = ult_mat.Select("FK_Aluno = " & a)
                ' A student with vaccinations but no Recorrente matricula has no rows here and is
                ' skipped. In VB, a Length of zero converts to False.
                If rows.Length Then
                    Dim ult_matricula = rows.First
                    If ult_matricula.Try("Tipo") <> "A" Then
                        If ult_matricula.Try("Tipo") = "R" Then
                            Dim vacinas_do_aluno = alu_vac.Select("id_aluno = " & a)
                            If vacinas_do_aluno.Length Then

                                For Each row In vacinas_do_aluno
                                    Dim pk_vacina = row.Try("PK_BoletimVacina", 0)

                                    Dim IDVac As Integer = row.Try("ID_Vacina", 0)
                                    Dim VacinaRec = dbRecVacina.FirstOrDefault(Function(x) x.Pk_TipoVacina = IDVac)

                                    If VacinaRec IsNot Nothing Then
                                        Dim VacinaMISI = dbVacina.FirstOrDefault(Function(x) x.Vacina.ToUpper = VacinaRec.Vacina.ToUpper)
                                        ' The update is recorded only when a target vaccine with
                                        ' the same name exists and its key differs. For example,
                                        ' ID 3 named "BCG" in Recorrente against key 5 named "bcg"
                                        ' in the target gives dictVacina(record) = 5.
                                        If VacinaMISI IsNot Nothing AndAlso IDVac <> VacinaMISI.Pk_TipoVacina Then
                                            dictVacina(pk_vacina) = VacinaMISI.Pk_TipoVacina
                                        End If
                                    End If
                                Next
                            End If

                        End If
                    End If

                End If
            Next

            Dim sqlDictVacina = (From x In dictVacina
                                 Select "update I_BoletimVacinas set ID_Vacina = " & x.Value & " where PK_BoletimVacina = " & x.Key)

            If sqlDictVacina.Any Then
                ' Same batching as RunPostais: at most 200 statements joined with ";" per
                ' execution against Inovar.
                For i = 0 To sqlDictVacina.Count - 1 Step 200
                    Dim cons = sqlDictVacina.Skip(i).Take(200)
                    Sql.X(BdItem.Inovar, String.Join(";", cons))
                Next
            End If

        End If
    End Sub


End Class
