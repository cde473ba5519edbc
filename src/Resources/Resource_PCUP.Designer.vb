' Strongly typed access to Resource_PCUP.resx: the images that the forms name, each a blank
' placeholder PNG in this folder.
Namespace My.Resources
Friend Module Resource_PCUP
    Private resourceMan As Global.System.Resources.ResourceManager

    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If resourceMan Is Nothing Then
                resourceMan = New Global.System.Resources.ResourceManager("Petanque_CUP.Resource_PCUP", GetType(Resource_PCUP).Assembly)
            End If
            Return resourceMan
        End Get
    End Property

    Friend ReadOnly Property Podium() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("Podium"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property application_exit_2() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("application_exit_2"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property configure_2() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("configure_2"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property dialog_close() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("dialog_close"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property dialog_ok_3() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("dialog_ok_3"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property document_open_7() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("document_open_7"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property document_print() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("document_print"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property document_save_4() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("document_save_4"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property document_save_as_4() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("document_save_as_4"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property edit_redo_3() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("edit_redo_3"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property flag_de() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("flag_de"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property flag_es() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("flag_es"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property flag_it() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("flag_it"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property flags_france() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("flags_france"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property flags_united_kingdom() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("flags_united_kingdom"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property list_add_font() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("list_add_font"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property mail_outbox() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("mail_outbox"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property media_seek_backward_2() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("media_seek_backward_2"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property media_seek_forward_2() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("media_seek_forward_2"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property share() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("share"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property user_group_delete_2() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("user_group_delete_2"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property user_group_new_2() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("user_group_new_2"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property user_group_properties() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("user_group_properties"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property view_list_text_3() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("view_list_text_3"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property view_refresh_2() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("view_refresh_2"), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property zoom() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("zoom"), System.Drawing.Bitmap)
        End Get
    End Property
End Module
End Namespace
