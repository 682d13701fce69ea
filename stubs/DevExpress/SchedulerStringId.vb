' Stand-in for the DevExpress suite (XtraScheduler localization ids: the ids the program and the stand-in's menus use).
' The program's own ids are 297-306; its translation file (Languages\<lang>\scheduler.txt) is read by these numbers.

Namespace DevExpress.XtraScheduler.Localization

    Public Enum SchedulerStringId
        MenuCmd_OpenAppointment = 1
        MenuCmd_DeleteAppointment = 2
        MenuCmd_NewAppointment = 3
        MenuCmd_NewAllDayEvent = 4
        MenuCmd_GotoToday = 5
        MenuCmd_LabelAs = 6
        MenuCmd_ShowTimeAs = 7
        GroupAppointmentsMenuItem_Day = 8
        ViewNavigatorMenu_Day_Backward = 9
        ViewNavigatorMenu_Day_Forward = 10
        ViewNavigatorMenu_Week_Backward = 11
        ViewNavigatorMenu_Week_Forward = 12
        ViewNavigatorMenu_Month_Backward = 13
        ViewNavigatorMenu_Month_Forward = 14
        MenuCaption_OpenCustomerCard = 297
        MenuCaption_EditCustomer = 298
        MenuCaption_Printing = 299
        MenuCaption_CreateBlockedAppointment = 300
        MenuCaption_PayCustomer = 301
        MenuCaption_TimeBubbleOff = 302
        MenuCaption_SetHere = 303
        MenuCaption_SetLeft = 304
        MenuCaption_SetMissed = 305
        MenuCaption_ResetStatus = 306
    End Enum

End Namespace
