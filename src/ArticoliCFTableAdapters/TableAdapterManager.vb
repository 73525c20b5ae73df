Namespace ArticoliCFTableAdapters

    ''' <summary>
    ''' Holds what viewArticoliCliente's designer assigns to it. Nothing calls UpdateAll (the
    ''' articles are saved through ArticoliCFManager), so it has no update logic.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property UpdateOrder() As UpdateOrderOption

        Public Property BackupDataSetBeforeUpdate() As Boolean

        Public Property ArticoliTableAdapter() As ArticoliTableAdapter
    End Class

End Namespace
