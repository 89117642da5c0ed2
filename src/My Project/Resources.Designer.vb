Option Strict On
Option Explicit On

Namespace My.Resources

    'Imágenes de la aplicación (My Project\Resources.resx).
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Condominios.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Database() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Database"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Settings() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Settings"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property accept() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("accept"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_cascade() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_cascade"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_form() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_form"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_form_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_form_add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_form_magnify() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_form_magnify"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_switch() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_switch"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cash() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cash"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cjto() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cjto"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cog_error() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cog_error"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property coins() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("coins"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property coins_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("coins_add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property coins_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("coins_delete"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property control_equalizer_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("control_equalizer_blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property control_repeat() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("control_repeat"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property creditcards() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("creditcards"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property debit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("debit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deleteii() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("deleteii"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property diskcancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("diskcancel"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property door_out() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("door_out"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edificios() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edificios"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property editcomp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("editcomp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property email_attach() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("email_attach"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property email_attachloop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("email_attachloop"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property espec() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("espec"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fback() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fback"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ffirst() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ffirst"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flast() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flast"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fone"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property helpnormalsize() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("helpnormalsize"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property money() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("money"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property otro() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("otro"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_acrobat() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_acrobat"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_magnify() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_magnify"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_text() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_text"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property retax() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("retax"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saldoaf() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saldoaf"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property status_online() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("status_online"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property style_edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("style_edit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property table_key() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("table_key"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
