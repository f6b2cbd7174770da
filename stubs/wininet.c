/*
 * Stand-in for the two functions of Windows' wininet.dll that clsRAS declares, built by
 * src/AmazonAutoLinker.vbproj into the program's output folder as libwininet.so.
 * InternetGetConnectedState reports this machine's real network state; there is no modem to
 * dial here, so InternetDial always fails.
 */
#include <ifaddrs.h>
#include <net/if.h>
#include <stddef.h>

#define INTERNET_CONNECTION_LAN 0x02
#define ERROR_NO_MODEM 1 /* any value but ERROR_SUCCESS (0) tells the caller the dial failed */

/* TRUE with INTERNET_CONNECTION_LAN when an interface other than loopback is up. */
int InternetGetConnectedState(int *lpdwFlags, int dwReserved)
{
    struct ifaddrs *list, *item;
    int connected = 0;

    (void)dwReserved;
    if (getifaddrs(&list) == 0) {
        for (item = list; item != NULL; item = item->ifa_next) {
            if ((item->ifa_flags & IFF_UP) && !(item->ifa_flags & IFF_LOOPBACK)) {
                connected = 1;
                break;
            }
        }
        freeifaddrs(list);
    }
    if (lpdwFlags != NULL)
        *lpdwFlags = connected ? INTERNET_CONNECTION_LAN : 0;
    return connected;
}

int InternetDial(void *hwndParent, const char *lpszConnectoid, int dwFlags,
                 int *lpdwConnection, int dwReserved)
{
    (void)hwndParent;
    (void)lpszConnectoid;
    (void)dwFlags;
    (void)dwReserved;
    if (lpdwConnection != NULL)
        *lpdwConnection = 0;
    return ERROR_NO_MODEM;
}
