Imports TELLERA.Common.BaseObjects
Imports TELLERA.Kernel.Preferences
Imports System.Threading
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.Configuration
Imports TELLERA.Configuration.Common.Data
Imports TELLERA.Kernel
Imports TELLERA.Outlook
Imports TELLERA.Reports
Imports TELLERA.Reservations
Imports TELLERA.SqlDtos
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports TELLERA.Common.Threading
Imports TELLERA.Kernel.ReportingHelper


Partial Public Class frmBase
    Inherits BaseForm


#Region " Windows Form Designer generated code "


#End Region


End Class
