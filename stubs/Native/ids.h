/* Stand-in helpers for the hardware-id DLLs (HardwareID.dll, MachineID.dll, GetDiskSerial.dll,
   HardwareIDExtractorC.dll): read this machine's own ids from Linux's /etc, /proc and /sys. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <ctype.h>
#include <dirent.h>
#include <unistd.h>
#include <sys/statvfs.h>
#include <cpuid.h>

static char *dup_str(const char *s) { return strdup(s ? s : ""); } /* Mono frees returned strings */

static int read_line(const char *path, char *buf, int len) {
    FILE *f = fopen(path, "r");
    buf[0] = 0;
    if (!f) return 0;
    if (!fgets(buf, len, f)) buf[0] = 0;
    fclose(f);
    buf[strcspn(buf, "\r\n")] = 0;
    return buf[0] != 0;
}

static void machine_id(char *buf, int len) {
    if (!read_line("/etc/machine-id", buf, len)) read_line("/var/lib/dbus/machine-id", buf, len);
}

static void cpu_id(int which, char *buf, int len) {
    unsigned a = 0, b = 0, c = 0, d = 0;
    __get_cpuid((unsigned)which, &a, &b, &c, &d);
    snprintf(buf, len, "%08X%08X", d, a);
}

/* Block devices of /sys/block that are disks (no loop, ram or zram devices). */
static int disk_name(int index, char *buf, int len) {
    DIR *dir = opendir("/sys/block");
    struct dirent *e;
    int n = 0;
    buf[0] = 0;
    if (!dir) return 0;
    while ((e = readdir(dir))) {
        if (e->d_name[0] == '.' || !strncmp(e->d_name, "loop", 4) || !strncmp(e->d_name, "ram", 3) || !strncmp(e->d_name, "zram", 4)) continue;
        if (n++ == index) { snprintf(buf, len, "%s", e->d_name); break; }
    }
    closedir(dir);
    return buf[0] != 0;
}

static int disk_count(void) { char b[64]; int n = 0; while (disk_name(n, b, sizeof b)) n++; return n; }

static void disk_attr(int index, const char *attr, char *buf, int len) {
    char name[64], path[256];
    buf[0] = 0;
    if (!disk_name(index, name, sizeof name)) return;
    snprintf(path, sizeof path, "/sys/block/%s/%s", name, attr);
    if (!read_line(path, buf, len)) { snprintf(path, sizeof path, "/sys/block/%s/device/%s", name, attr); read_line(path, buf, len); }
    while (*buf == ' ') memmove(buf, buf + 1, strlen(buf));
}

/* A disk's serial; where the system shows none, the id of the file system on "/". */
static void disk_serial(int index, char *buf, int len) {
    struct statvfs s;
    disk_attr(index, "serial", buf, len);
    if (!buf[0] && index < disk_count() && statvfs("/", &s) == 0) snprintf(buf, len, "%08lX", (unsigned long)s.f_fsid);
}

static unsigned long long fnv(const char *s, unsigned long long h) {
    for (; *s; s++) { h ^= (unsigned char)*s; h *= 1099511628211ULL; }
    return h;
}
