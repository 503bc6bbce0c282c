/* Stand-in for GetDiskSerial.dll: the disks of /sys/block with their serial, model, firmware and
   geometry as this system shows them. SetLicenseKey accepts nothing and unlocks nothing. */
#include "ids.h"

#pragma pack(push, 1)
typedef struct {
    char SerialNumber[20]; char ModelNumber[40]; char FirmwareRev[9]; char InterfaceType[10]; char MediaType[40];
    char pad; int Cylinders, Heads, Sectors, SectorsPerTrack, BytesPerSector, BufferSize;
} DiskInfo;
#pragma pack(pop)

static char *attr(short i, const char *name) { char b[256]; disk_attr(i, name, b, sizeof b); return dup_str(b); }
static long long sectors(short i) { char b[64]; disk_attr(i, "size", b, sizeof b); return atoll(b); }

void SetLicenseKey(const char *key) { (void)key; }
char *GetDllVer(void) { return dup_str("1.0 (stand-in)"); }
short GetDriveCount(void) { return (short)disk_count(); }
char *GetDriveLetter(unsigned char i) { char b[64]; disk_name(i, b, sizeof b); return dup_str(b); }
char *GetDriveSize(unsigned char i) { char b[32]; snprintf(b, sizeof b, "%lld", sectors(i) * 512); return dup_str(b); }
char *GetSerialNumber(short i) { char b[256]; disk_serial(i, b, sizeof b); return dup_str(b); }
char *GetModelNumber(short i) { return attr(i, "model"); }
char *GetFirmwareRev(short i) { return attr(i, "rev"); }
char *GetInterfaceType(short i) { char b[64]; disk_name(i, b, sizeof b); return dup_str(!strncmp(b, "nvme", 4) ? "NVMe" : !strncmp(b, "vd", 2) ? "VirtIO" : b[0] ? "SCSI" : ""); }
char *GetMediaType(short i) { char b[16]; disk_attr(i, "queue/rotational", b, sizeof b); return dup_str(!b[0] ? "" : b[0] == '1' ? "Fixed hard disk media" : "Solid state media"); }
short GetBytesPerSector(short i) { char b[16]; disk_attr(i, "queue/logical_block_size", b, sizeof b); return (short)atoi(b); }
short GetBufferSize(short i) { (void)i; return 0; }
short GetHeads(short i) { return i < disk_count() ? 255 : 0; }
short GetSectorsPerTrack(short i) { return i < disk_count() ? 63 : 0; }
short GetSectors(short i) { return GetSectorsPerTrack(i); }
short GetCylinders(short i) { long long c = i < disk_count() ? sectors(i) / (255 * 63) : 0; return (short)(c > 32767 ? 32767 : c); }
char *GetDiskVolumeNumber(const char *dev) { struct statvfs s; char b[32] = ""; if (statvfs(dev && *dev ? dev : "/", &s) == 0) snprintf(b, sizeof b, "%08lX", (unsigned long)s.f_fsid); return dup_str(b); }

int GetDriveInfo(short i, DiskInfo *d) {
    char b[256];
    if (!d || i >= disk_count()) return 0;
    memset(d, 0, sizeof *d);
    disk_serial(i, b, sizeof b); strncpy(d->SerialNumber, b, sizeof d->SerialNumber - 1);
    disk_attr(i, "model", b, sizeof b); strncpy(d->ModelNumber, b, sizeof d->ModelNumber - 1);
    disk_attr(i, "rev", b, sizeof b); strncpy(d->FirmwareRev, b, sizeof d->FirmwareRev - 1);
    d->Cylinders = GetCylinders(i); d->Heads = GetHeads(i); d->Sectors = GetSectors(i);
    d->SectorsPerTrack = GetSectorsPerTrack(i); d->BytesPerSector = GetBytesPerSector(i);
    return 1;
}
