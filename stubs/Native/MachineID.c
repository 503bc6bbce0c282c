/* Stand-in for MachineID.dll: the machine id of this system (/etc/machine-id), with the disk
   serial where SetHardware asks for it, grouped by the separator. MID_R checks nothing. */
#include "ids.h"

static int use_hdd = 1;
static char sep[16] = "-", extra[256];

void SetHardware(int floppy, int hdd, int mouse) { (void)floppy; (void)mouse; use_hdd = hdd; }
void UserExtraInfo(const char *info) { snprintf(extra, sizeof extra, "%s", info ? info : ""); }
void SetSeparator(const char *s) { snprintf(sep, sizeof sep, "%s", s ? s : ""); }
int IsVirtualMachine(void) {
    FILE *f = fopen("/proc/cpuinfo", "r");
    char l[512];
    int vm = 0;
    if (!f) return 0;
    while (!vm && fgets(l, sizeof l, f)) vm = strstr(l, "hypervisor") != NULL;
    fclose(f);
    return vm;
}
void MID_R(const char *mine, const char *server) { (void)mine; (void)server; }

char *GetMachineID(void) {
    char part[256], out[128];
    unsigned long long h = 14695981039346656037ULL;
    machine_id(part, sizeof part); h = fnv(part, h);
    if (use_hdd) { disk_serial(0, part, sizeof part); h = fnv(part, h); }
    h = fnv(extra, h);
    snprintf(out, sizeof out, "%04X%s%04X%s%04X%s%04X", (unsigned)(h >> 48), sep, (unsigned)(h >> 32) & 0xFFFF, sep, (unsigned)(h >> 16) & 0xFFFF, sep, (unsigned)h & 0xFFFF);
    return dup_str(out);
}
