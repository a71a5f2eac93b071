' Stands for the project's Resources.resx (My.Resources and My.Resources.Resources): the images
' that the forms, menus, bars and navigation groups show. The art itself is not part of the
' sources and nothing reads it back, so each image is a blank bitmap of the size its name gives
' (16x16 unless the name says 24 or 32; the logo, the rating bar and the mandate pictures are
' larger), made afresh on each call as ResourceManager.GetObject does.
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private Function ImageVierge(ByVal intLargeur As Integer, ByVal intHauteur As Integer) As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(intLargeur, intHauteur)
        End Function


        Friend ReadOnly Property OK16x16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property SICAV_16px() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property USB16x16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property WAR16x16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property ajouter_mandat_demat() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(128, 128)
            End Get
        End Property

        Friend ReadOnly Property alert() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property alerte() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property arrow_down_blue_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property arrow_right() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property arrow_up_blue_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property book_blue() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property book_blue_view() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property book_red() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property box() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property box_software_32_32() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(32, 32)
            End Get
        End Property

        Friend ReadOnly Property cashier() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property certificate() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property check2() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property client_network() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property coface_barre() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(200, 16)
            End Get
        End Property

        Friend ReadOnly Property column_chart() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property column_chart_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property config_16px() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property copy() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property currency_dollar() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property data_disk() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property data_disk_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property data_disk_32_32() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(32, 32)
            End Get
        End Property

        Friend ReadOnly Property data_into() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property data_into_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property data_refresh() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property data_refresh_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property data_warning() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property data_warning_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property data_warning_32_32() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(32, 32)
            End Get
        End Property

        Friend ReadOnly Property delete2() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property disable_16px() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property disk_blue() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property disk_blue_32_32() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(32, 32)
            End Get
        End Property

        Friend ReadOnly Property doctor() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property document_edit() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property document_info() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property documents_gear() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property earth2_32_32() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(32, 32)
            End Get
        End Property

        Friend ReadOnly Property earth_connection() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property enable_16px() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property err16x16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property export_xls_16_16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property factory() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property factory_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property file_16_16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property folder_closed() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property folder_time() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property folder_up() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property folder_view() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property gear() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property gear_add() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property gear_ok() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property gear_time() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property history() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property home() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property home_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property important() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property inbox_into() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property inbox_into_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property logo_ellisphere() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(150, 50)
            End Get
        End Property

        Friend ReadOnly Property mail16x16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property mail_32_32() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(32, 32)
            End Get
        End Property

        Friend ReadOnly Property mandat_format_inconnu() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(128, 128)
            End Get
        End Property

        Friend ReadOnly Property messagebox_info() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property modem_earth() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property modem_earth_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property money2() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property nav_down_right_red() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property nav_right_blue() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property nav_up_right_green() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property news() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property office_building() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property outbox_out() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property outbox_out_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property paperclip() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property paperclip16x() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property pda2() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property pin_green() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property play_16px() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property preferences() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property preferences_24x24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property printer() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property question_mark() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property refresh___16px() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property risque_faible() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property risque_fort() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property risque_moyen() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property rubberstamp16x16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property rubberstamp24x24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property selection_find() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property server() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property server_client() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property server_client_24_24() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(24, 24)
            End Get
        End Property

        Friend ReadOnly Property server_document() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property stop_32px() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(32, 32)
            End Get
        End Property

        Friend ReadOnly Property terminal() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property text() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property undo() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property user1() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property user1_information() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property user1_telephone_32_32() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(32, 32)
            End Get
        End Property

        Friend ReadOnly Property users2() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property view() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property view_details_16x16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property warning_32px() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(32, 32)
            End Get
        End Property

        Friend ReadOnly Property window_add() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property window_edit() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property zoom_in_16_16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

        Friend ReadOnly Property zoom_out_16_16() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge(16, 16)
            End Get
        End Property

    End Module

End Namespace
