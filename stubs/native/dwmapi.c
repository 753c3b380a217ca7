/* Stand-in for dwmapi.dll: there is no compositor here, so extending the frame changes nothing and
 * answers DWM_E_COMPOSITIONDISABLED. */
#define DWM_E_COMPOSITIONDISABLED ((int)0x80263001)

int DwmExtendFrameIntoClientArea(void *hWnd, const void *pMarInset)
{
    (void)hWnd;
    (void)pMarInset;
    return DWM_E_COMPOSITIONDISABLED;
}
