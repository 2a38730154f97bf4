' Configures a DevExpress SchedulerStorage so that repair jobs appear as appointments. One method
' replaces the status list with repair stages. Another replaces the label list with trade
' categories. The third points the appointment fields at columns in the repair records. The class
' keeps no state, and each shared method works only on the storage passed in. The two list methods
' clear before adding, so calling them again does not stack up entries. The lists and the mapping
' depend on each other, because the values read from the Repairtype and Status columns choose
' entries from these lists, so keep the list order stable.
Imports AlneLio.RealEstate.Data
Imports DevExpress.XtraScheduler
Public Class RepairStatus


    ''' <summary>
    ''' Rebuilds the status list as eleven entries, with None first. Each status pairs a built-in
    ''' status type with a color and a display name. The optional last argument is the menu caption,
    ''' where &amp; marks the access key.
    ''' </summary>
    Public Shared Sub SetStatus(ByVal Control As DevExpress.XtraScheduler.SchedulerStorage)


        ' Clearing first stops a repeat call from appending a second copy of each status, which
        ' would push later entries to new positions.
        Control.Appointments.Statuses.Clear()
        ' None is the only status given no color.
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Custom, "None"))
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Custom, Color.DarkKhaki, "Planning"))
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Custom, Color.Violet, "Accepting Bids"))
        ' Only Started, Completed, Awaiting Inspection and Passed Inspection use the built-in
        ' Free, Tentative, Busy and OutOfOffice types; every other entry is Custom.
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Free, Color.MediumOrchid, "Started", "&Started"))
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Tentative, Color.FromArgb(74, 135, 226), "Completed", "&Completed"))
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Busy, Color.Chocolate, "Awaiting Inspection", "&Awaiting Inspection"))
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.OutOfOffice, Color.FromArgb(217, 83, 83), "Passed Inspection", "&Passed Inspection"))
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Custom, Color.Gold, "Failed Inspection", "&Failed Inspection"))
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Custom, Color.Aquamarine, "Awaiting Material", "Awaiting &Material"))
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Custom, Color.Yellow, "Awaiting Permits", "Awaiting P&ermits"))
        Control.Appointments.Statuses.Add(New DevExpress.XtraScheduler.AppointmentStatus(DevExpress.XtraScheduler.AppointmentStatusType.Custom, Color.IndianRed, "Awaiting Approval", "Awa&iting Approval"))


    End Sub
    ''' <summary>
    ''' Rebuilds the label list as twenty trade categories, with None first; the Window system color
    ''' lets None match the normal background.
    ''' </summary>
    Public Shared Sub SetLabel(ByVal Control As DevExpress.XtraScheduler.SchedulerStorage)

        ' As with statuses, clearing keeps repeated calls from duplicating entries and changing
        ' their positions.
        Control.Appointments.Labels.Clear()
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(SystemColors.Window, "None", "&None"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(255, 194, 190), "Cabinets", "&Cabinets"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(168, 213, 255), "Cleanup", "C&leanup"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(193, 244, 156), "Demolition", "&Demolition"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(243, 228, 199), "Electrical", "&Electrical"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(244, 206, 147), "Exterior", "E&xterior"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(207, 219, 152), "Flooring", "&Flooring"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.Fuchsia, "Finshing", "Finishing"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(199, 244, 255), "Fixtures", "F&ixtures"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(224, 207, 233), "Foundation", "F&oundation"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(141, 233, 223), "Framing", "Fr&aming"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.FromArgb(255, 247, 165), "Garage", "&Garage"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.Wheat, "Landscaping", "&Landscaping"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.PaleGoldenrod, "Miscellaneous", "&Miscellaneous"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.Turquoise, "Painting", "&Painting"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.LightSteelBlue, "Plumbing", "Pl&umbing"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.PaleGreen, "Roofing", "&Roofing"))
        ' Sheet Rock is passed only a color and a name, with no separate menu caption or access
        ' key.
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.PaleGoldenrod, "Sheet Rock"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.Magenta, "Tile", "&Tile"))
        Control.Appointments.Labels.Add(New DevExpress.XtraScheduler.AppointmentLabel(Color.PowderBlue, "Windows", "&Windows"))


    End Sub

    ''' <summary>
    ''' Binds appointment properties to column names in the bound repair data, so each name here
    ''' must match a column in that source as spelled.
    ''' </summary>
    Public Shared Sub SetMapping(ByVal Control As DevExpress.XtraScheduler.SchedulerStorage)

        ' The label is read from Repairtype, so that column's values choose among the categories
        ' built by SetLabel, just as Status values choose among those from SetStatus.
        Control.Appointments.Mappings.Label = "Repairtype"
        Control.Appointments.Mappings.Start = "Startdate"
        Control.Appointments.Mappings.End = "Enddate"
        Control.Appointments.Mappings.Status = "Status"
        Control.Appointments.Mappings.Subject = "Repairname"

    End Sub

End Class
