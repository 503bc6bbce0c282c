/* Stand-in for HardwareID.dll: a hardware id made from this machine's own name, CPU, machine id
   and disk serial. SetLicenseKey accepts nothing and unlocks nothing. */
#include "ids.h"

void SetLicenseKey(const char *key) { (void)key; }
void SetAppName(const char *name) { (void)name; }

int GetHardwareId(int bComputerName, int bProcessorId, int bProductId, int bDiskId, char *toReturn, int maxLen) {
    char part[256], id[64];
    unsigned long long h = 14695981039346656037ULL;
    if (bComputerName) { gethostname(part, sizeof part); h = fnv(part, h); }
    if (bProcessorId) { cpu_id(1, part, sizeof part); h = fnv(part, h); }
    if (bProductId) { machine_id(part, sizeof part); h = fnv(part, h); }
    if (bDiskId) { disk_serial(0, part, sizeof part); h = fnv(part, h); }
    snprintf(id, sizeof id, "%04X-%04X-%04X-%04X", (unsigned)(h >> 48), (unsigned)(h >> 32) & 0xFFFF, (unsigned)(h >> 16) & 0xFFFF, (unsigned)h & 0xFFFF);
    if (!toReturn || maxLen <= 0) return 0;
    snprintf(toReturn, (size_t)maxLen, "%s", id);
    return (int)strlen(toReturn);
}

int IsInsideVMWare(void) { char v[128]; read_line("/sys/class/dmi/id/sys_vendor", v, sizeof v); return strstr(v, "VMware") != NULL; }
int IsInsideVirtualPC(void) { char v[128]; read_line("/sys/class/dmi/id/sys_vendor", v, sizeof v); return strstr(v, "Microsoft") != NULL; }
