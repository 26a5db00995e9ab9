/* Stands for dwmapi.dll (found by Mono as libdwmapi.so): there is no desktop compositor here, so
 * DwmSetWindowAttribute answers as a Windows without the asked attribute does: E_INVALIDARG. */
int DwmSetWindowAttribute(void *hwnd, unsigned int attr, const void *value, unsigned int size)
{
	return (int)0x80070057;
}
