Imports System.Data.OleDb
Imports System.Security.Cryptography

Module Fonctions_gestion_bdd
    '------------------------------------------------------------------------------------------
    'Nom : Recup_Donnees_Base
    'Objet : Retourne un dataset après execution d'une requête sql donnée
    'Argument : - Chaine de caractères : Requete SQL.
    '           - Chaine de caractères : Nom de la Table.
    '           - ObjConn as : Objet connectéur à la bdd.
    'Valeur de retour : Un dataset contenant les données de la BDD
    '------------------------------------------------------------------------------------------
    Public Function Recup_Donnees_Base(ByVal strRequeteSQL As String, ByVal strNomTable As String, ByVal ObjConn As OleDbConnection) As DataSet
        ' Déclaration des variables
        Dim dsDataSet As New DataSet
        Dim dtTable As New DataTable
        ' Récupération des données dans le DataSet
        Try
            ' On any failure the error is shown in a message box and Nothing is returned, so
            ' callers must check for Nothing before reading Tables.
            Dim dadapter As New OleDbDataAdapter(strRequeteSQL, ObjConn)
            dadapter.Fill(dsDataSet, strNomTable)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Une erreur inconnue s'est produite dans Recup_Donnees_Base. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
        ' Retour du DataSet
        Return dsDataSet
    End Function


    ''' <summary>
    ''' The table is filled and then looked up under Main.gstrNomTableCoord, so both steps use the
    ''' same name whatever strNomTable holds.
    ''' </summary>
    Public Function Recuperer_DataView(ByVal strRequeteSQL As String, ByVal strNomTable As String, ByVal ObjConn As OleDbConnection) As DataView
        Dim dtTable As DataTable = Recup_Donnees_Base(strRequeteSQL, Main.gstrNomTableCoord, ObjConn).Tables(Main.gstrNomTableCoord)
        Dim dvView As New DataView(dtTable)
        Return dvView
    End Function


    '------------------------------------------------------------------------------------------
    'Nom : ExecuterTransaction
    'Objet : Pour exécuter une transaction de requetes SQL
    'Argument : - String : Requete SQL
    '           - connection : Objet connectéur à la bdd.
    'Valeur de retour : Nombre de lignes modifiées
    '           - Các giá trị trả về tương ứng của ExecuteNonQuery.
    '           - 0.
    '           - Số hàng bị sửa bởi giao dịch.
    'pour info : cette fonction sert a "insert, update et delete", jamais a "select"
    '------------------------------------------------------------------------------------------
    Public Function ExecuterTransaction(ByVal requetesSQL As String(), ByVal ObjConnection As OleDbConnection, Optional ByRef Form As System.Windows.Forms.Form = Nothing, Optional ByVal ignoreException As Boolean = False) As Integer
        ' Returns the summed row counts of the statements that ran without error. A Nothing array
        ' returns 0 without starting a transaction.
        Dim returnValue As Integer = 0
        Dim ObjCommand As OleDbCommand = ObjConnection.CreateCommand
        Dim ObjTransaction As OleDbTransaction

        Dim requeteSQLaExecuter As String = String.Empty
        If IsNothing(requetesSQL) Then
            Return 0
        End If
        ' The connection must already be open; otherwise BeginTransaction throws here, outside the
        ' Try, and the error reaches the caller.
        ObjTransaction = ObjConnection.BeginTransaction()

        '   Gán transaction và kết nối cho đối tượng Command
        ObjCommand.Connection = ObjConnection
        ObjCommand.Transaction = ObjTransaction
        Dim ite As Integer = 0

        Try
            For ite = 0 To (requetesSQL.Length - 1) Step 1
                ' A failing statement is only logged; the loop carries on and the transaction is
                ' still committed with the statements that succeeded.
                Try
                    requeteSQLaExecuter = requetesSQL(ite)
                    ObjCommand.CommandText = requeteSQLaExecuter
                    returnValue += ObjCommand.ExecuteNonQuery()
                Catch ex As Exception
                    Dim msgiteration As String = ex.Message
                    Dim stackiteration As String = ex.StackTrace
                    TurboDLL.General.AddErreurSev2ToLog("Erreur lors de l'exécution de la transaction pour la requête " & requeteSQLaExecuter & ex.Message & ex.StackTrace)
                End Try
            Next
            ' The outer Catch is reached only if Commit or the logging call throws.
            ObjTransaction.Commit()
        Catch ex As Exception

            ' With ignoreException set, the rollback happens with no message, and any exception it
            ' raises reaches the caller.
            If Not ignoreException Then
                Try
                    If Not IsNothing(Form) Then
                        ' Only a FormImport shows the message on Main.frmImport; any other form
                        ' passed in uses Main.frmExport.
                        If Form.GetType Is GetType(FormImport) Then
                            Main.frmImport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans ExecuterTransaction. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            Main.frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans ExecuterTransaction. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        End If
                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show("Une erreur inconnue s'est produite dans ExecuterTransaction. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' The rollback follows the message, so it waits until the modal box is closed;
                    ' an OleDbException from it is swallowed.
                    ObjTransaction.Rollback()
                Catch inex As OleDbException
                End Try
            Else
                ObjTransaction.Rollback()
            End If
        End Try
        ' Trả về số hàng bị sửa.
        Return returnValue

    End Function

    '------------------------------------------------------------------------------------------
    'Nom : ExecuterTransaction
    'Objet : Pour exécuter une transaction de requetes SQL
    'Argument : - String : Requete SQL
    '           - connection : Objet connectéur à la bdd.
    'Valeur de retour : Nombre de lignes modifiées
    '           - Các giá trị trả về tương ứng của ExecuteNonQuery.
    '           - 0.
    '           - Số hàng bị sửa bởi giao dịch.
    'pour info : cette fonction sert a "insert, update et delete", jamais a "select"
    '------------------------------------------------------------------------------------------
    Public Function ExecuterTransaction(ByVal requetesSQL As String, ByVal ObjConnection As OleDbConnection, Optional ByRef Form As System.Windows.Forms.Form = Nothing) As Integer
        ' Runs one statement in its own transaction. Unlike the array overload, a failing
        ' statement is shown to the user and rolled back instead of only being logged.
        Dim returnValue As Integer = 0
        Dim ObjCommand As OleDbCommand = ObjConnection.CreateCommand
        Dim ObjTransaction As OleDbTransaction

        ' As in the array overload, a closed connection throws here, outside the Try.
        ObjTransaction = ObjConnection.BeginTransaction()


        '   Gán transaction và kết nối cho đối tượng Command
        ObjCommand.Connection = ObjConnection
        ObjCommand.Transaction = ObjTransaction
        Try
            ObjCommand.CommandText = requetesSQL
            returnValue += ObjCommand.ExecuteNonQuery()
            'Commit
            ObjTransaction.Commit()

        Catch ex As Exception

            Try
                If Not IsNothing(Form) Then
                    If Form.GetType Is GetType(FormImport) Then
                        Main.frmImport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans ExecuterTransaction. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Else
                        Main.frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans ExecuterTransaction. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    End If
                Else

                    'En fonction du formulaire duquel la fonction est appellée, il faut afficher le popup devant sa fenetre modale ou meme de manière non modal
                    If Main.gstrModuleSelec = "Import" Then
                        ' When no form is passed, gstrModuleSelec picks the owner of the modal
                        ' box; any other value skips the modal box.
                        Main.frmImport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans ExecuterTransaction. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    ElseIf Main.gstrModuleSelec = "Export" Then
                        Main.frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans ExecuterTransaction. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    End If


                    ' This plain box is shown on every path without a form, including after a
                    ' modal box above.
                    DevExpress.XtraEditors.XtraMessageBox.Show("Une erreur inconnue s'est produite dans ExecuterTransaction. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' An OleDbException from the message boxes or the rollback is swallowed.
                ObjTransaction.Rollback()


            Catch inex As OleDbException
                Dim a = ObjTransaction.Connection
            End Try

        End Try
        ' Trả về số hàng bị sửa.
        Return returnValue

    End Function

End Module
