/* Stand-in for Windows' wininet.dll, which this machine lacks: InternetGetConnectedState as
   mainForm declares it. Built into libwininet.so, which Mono loads for "wininet.dll". It returns 1
   while an interface other than loopback is up and running, and 0 when none is. */
#include <ifaddrs.h>
#include <net/if.h>
#include <stddef.h>

int InternetGetConnectedState(int *lpdwFlags, int dwReserved)
{
    struct ifaddrs *list, *a;
    int connected = 0;

    if (getifaddrs(&list) != 0)
        return 0;
    for (a = list; a != NULL; a = a->ifa_next)
        if ((a->ifa_flags & (IFF_UP | IFF_RUNNING)) == (IFF_UP | IFF_RUNNING) && !(a->ifa_flags & IFF_LOOPBACK))
            connected = 1;
    freeifaddrs(list);
    return connected;
}
