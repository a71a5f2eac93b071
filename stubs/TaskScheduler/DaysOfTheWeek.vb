' Stands in for Microsoft.Win32.TaskScheduler.DaysOfTheWeek: the days a weekly trigger fires on.
Namespace Microsoft.Win32.TaskScheduler
    <System.Flags>
    Public Enum DaysOfTheWeek As Short
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
        AllDays = 127
    End Enum
End Namespace
