/* Stand-in for the Windows DLL calls the program makes (user32, kernel32), built with the
 * machine's cc and mapped by <dllmap> in src/App.config; Windows ignores the map.
 * user32: device notifications always register (there is no device manager to ask). */
#include <stdint.h>

static intptr_t next_handle = 1;

intptr_t RegisterDeviceNotification(void *recipient, void *filter, uint32_t flags)
{
    (void)recipient; (void)filter; (void)flags;
    return next_handle++;
}

uint32_t UnregisterDeviceNotification(intptr_t handle)
{
    return handle != 0;
}
