Namespace PlanningTableAdapters

    ''' <summary>
    ''' Holds what viewPlanning's designer assigns to it. Nothing calls UpdateAll (viewPlanning
    ''' saves through each adapter's Update), so it has no update logic. No adapter for
    ''' defAttivita_Risorse exists and the designer sets that property to Nothing, so it is typed
    ''' as a plain Component.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property UpdateOrder() As UpdateOrderOption

        Public Property BackupDataSetBeforeUpdate() As Boolean

        Public Property Attivita_LavorazioneTableAdapter() As Attivita_LavorazioneTableAdapter

        Public Property Attivita_MaterialeTableAdapter() As Attivita_MaterialeTableAdapter

        Public Property Attivita_ProgrammateTableAdapter() As Attivita_ProgrammateTableAdapter

        Public Property defAttivita_RisorseTableAdapter() As Global.System.ComponentModel.Component

        Public Property defAttivitaTableAdapter() As defAttivitaTableAdapter

        Public Property Planning_RisorseTableAdapter() As Planning_RisorseTableAdapter
    End Class

End Namespace
