/* Stand-in for the Windows DLL uxtheme: Mono has no visual themes, so
   SetWindowTheme does nothing and reports success (S_OK). */
int SetWindowTheme(void *hwnd, const void *app_name, const void *id_list)
{
    return 0;
}
