/* Stand-in for HardwareIDExtractorC.dll: disk serial, CPUID leaves and the BIOS product id of this
   machine. EnterKey accepts no key. */
#include "ids.h"

char *GetIDESerialNumber(unsigned char drive) { char b[256]; disk_serial(drive, b, sizeof b); return dup_str(b); }
char *GetCPUID(unsigned char which) { char b[32]; cpu_id(which, b, sizeof b); return dup_str(b); }
char *BiosProductID(void) { char b[128]; if (!read_line("/sys/class/dmi/id/product_uuid", b, sizeof b)) read_line("/sys/class/dmi/id/product_name", b, sizeof b); return dup_str(b); }
int EnterKey(int type) { (void)type; return 0; }
