Imports SuiteEntreprise.Systeme.Tables
Imports SuiteEntreprise.Facturation.Tables
Imports SuiteEntreprise.Com.Tables
Imports SuiteEntreprise.Compta.Tables


Imports System.Windows

Partial Public Class FormBeneficiaireInternationalGroupe
    Inherits DevExpress.XtraEditors.XtraForm

End Class
