' Sets up a DevExpress scheduler storage for door-knocking visits. It replaces the appointment
' statuses and labels with fixed sets and binds appointment fields to data source columns. The
' three shared methods are independent and can be called in any order. Status and label position
' matters, because stored appointment values select entries by index.
Imports DevExpress.XtraScheduler

Public Class DoorknockerStatus
    Public Shared Sub SetStatus(ByVal Control As SchedulerStorage)
        ' Clearing first makes repeated calls replace the statuses rather than append duplicates.
        Control.Appointments.Statuses.Clear()
        ' Only this status is created without a color argument.
        Control.Appointments.Statuses.Add(New AppointmentStatus(AppointmentStatusType.Custom, "Scheduled"))
        Control.Appointments.Statuses.Add(New AppointmentStatus(AppointmentStatusType.Free, Drawing.Color.MistyRose, "Contacted", "&Contacted"))
        Control.Appointments.Statuses.Add(New AppointmentStatus(AppointmentStatusType.Tentative, Drawing.Color.FromArgb(&H4A, &H87, &HE2), "Left Contact Info", "&Left Contact Info"))
        Control.Appointments.Statuses.Add(New AppointmentStatus(AppointmentStatusType.Busy, Drawing.Color.PowderBlue, "Vacant", "&Vacant"))
        Control.Appointments.Statuses.Add(New AppointmentStatus(AppointmentStatusType.OutOfOffice, Drawing.Color.FromArgb(&HD9, &H53, &H53), "Listed", "&Listed"))
        ' Custom type is reused for several statuses, which are told apart by name and color.
        Control.Appointments.Statuses.Add(New AppointmentStatus(AppointmentStatusType.Custom, Drawing.Color.LightGreen, "Taken Back", "&Taken Back"))
        Control.Appointments.Statuses.Add(New AppointmentStatus(AppointmentStatusType.Custom, Drawing.Color.Teal, "Sold", "&Sold"))
    End Sub
    Public Shared Sub SetLabel(ByVal Control As SchedulerStorage)
        Control.Appointments.Labels.Clear()
        ' The window system color makes unlabeled appointments blend with the background.
        Control.Appointments.Labels.Add(New AppointmentLabel(System.Drawing.SystemColors.Window, "None", "&None"))
        Control.Appointments.Labels.Add(New AppointmentLabel(System.Drawing.Color.FromArgb(&HFF, &HC2, &HBE), "Initial Contact", "&Initial Contact"))
        Control.Appointments.Labels.Add(New AppointmentLabel(System.Drawing.Color.FromArgb(&HA8, &HD5, &HFF), "Revisit", "&Revisit"))
        ' The ampersand marks C, not the first letter, as the access key.
        Control.Appointments.Labels.Add(New AppointmentLabel(System.Drawing.Color.FromArgb(&HFF, &HF7, &HA5), "Phone Call", "Phone &Call"))
        Control.Appointments.Labels.Add(New AppointmentLabel(System.Drawing.Color.Thistle, "Paper Work", "&Paper Work"))
    End Sub
    Public Shared Sub SetMapping(ByVal Control As SchedulerStorage)
        ' Each value is a column name in the bound data source, so Subject displays the address.
        With Control.Appointments.Mappings
            .Label = "Label"
            .Start = "Scheduledate"
            .Status = "Status"
            .Subject = "Address_"
        End With
    End Sub
End Class
