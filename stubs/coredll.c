/* Stand-in for SipShowIM in the device's coredll.dll (Windows CE), which asks for the soft
   keyboard. Mono loads this as libcoredll.so for DllImport("coredll.dll"). It reports the
   request and answers success, as there is no soft keyboard here. */
#include <stdio.h>

int SipShowIM(int dwFlag)
{
    fprintf(stderr, "SipShowIM(%d): no soft keyboard on this machine\n", dwFlag);
    return 1;
}
