' Adds to frmMain a menu item field declared WithEvents, so Handles clauses can bind its events,
' and a private eighteen-member enumeration.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TicSupportToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Members take values 0 to 17 in declared order, so inserting or reordering entries shifts
    ''' every later value.
    ''' </summary>
    Private Enum col_enum
        Session_e
        UserName_e
        State_e
        IdleTime_e
        ClientBuildNumber_e
        ClientDisplay_e
        ClientIP_e
        RemotePC_e
        ConnectTime_e
        CurrentTime_e
        DisconnectTime_e
        DomainName_e
        LastInputTime_e
        LoginTime_e
        Server_e
        UserAccount_e
        WindowStationName_e
        MemoryUsed_e
    End Enum
End Class
