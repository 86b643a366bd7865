/* libuser32.so: stand-in for Windows' user32.dll (GetFocus, GetParent, SendMessage as src/Win32API.vb declares
   them) inside the running Mono program. Mono's WinForms draws its own windows, so each call goes back into
   its managed code through Mono's embedding API. Mono's text boxes ignore the edit messages, so SendMessage
   does what a Windows edit control does with them and hands any other message on to the control. */
typedef void *P;
extern P mono_image_loaded(const char *), mono_class_from_name(P, const char *, const char *),
	mono_class_get_method_from_name(P, const char *, int), mono_runtime_invoke(P, P, void **, P *),
	mono_object_unbox(P), mono_object_isinst(P, P), mono_class_get_field_from_name(P, const char *),
	mono_string_new(P, const char *), mono_domain_get(void);
extern void mono_field_get_value(P, P, void *);

static P cls(const char *name)
{
	return mono_class_from_name(mono_image_loaded("System.Windows.Forms"), "System.Windows.Forms", name);
}

static P call(const char *cname, const char *name, int n, P obj, void **args)
{
	P r = mono_runtime_invoke(mono_class_get_method_from_name(cls(cname), name, n), obj, args, 0);
	return r ? mono_object_unbox(r) : 0;
}

P GetFocus(void) { return *(P *)call("XplatUI", "GetFocus", 0, 0, 0); }

P GetParent(P hWnd)
{
	int with_owner = 0;
	void *a[] = { &hWnd, &with_owner };
	return *(P *)call("XplatUI", "GetParent", 2, 0, a);
}

int SendMessage(P hWnd, int msg, int wParam, int lParam)
{
	void *a[] = { &hWnd };
	P ctl = mono_runtime_invoke(mono_class_get_method_from_name(cls("Control"), "FromHandle", 1), 0, a, 0);
	if (ctl && mono_object_isinst(ctl, cls("ComboBox")))
		mono_field_get_value(ctl, mono_class_get_field_from_name(cls("ComboBox"), "textbox_ctrl"), &ctl);
	if (ctl && mono_object_isinst(ctl, cls("TextBoxBase"))) {
		void *s[] = { 0 };
		switch (msg) {
		case 0x300: call("TextBoxBase", "Cut", 0, ctl, 0); return 0;
		case 0x301: call("TextBoxBase", "Copy", 0, ctl, 0); return 0;
		case 0x302: call("TextBoxBase", "Paste", 0, ctl, 0); return 0;
		case 0x303: s[0] = mono_string_new(mono_domain_get(), "");
			call("TextBoxBase", "set_SelectedText", 1, ctl, s); return 0;
		case 0x304: call("TextBoxBase", "Undo", 0, ctl, 0); return 1;
		case 0xC6: return *(char *)call("TextBoxBase", "get_CanUndo", 0, ctl, 0);
		}
	}
	P wp = (P)(long)wParam, lp = (P)(long)lParam;
	void *m[] = { &hWnd, &msg, &wp, &lp };
	return (int)*(long *)call("XplatUI", "SendMessage", 4, 0, m);
}
