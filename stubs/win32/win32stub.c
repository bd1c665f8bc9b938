/*
 * Stand-in for the Windows DLLs that the program declares (kernel32 and PDH.DLL), which can't be
 * had here. Mono maps those names to this library through dllmap in the program's .exe.config,
 * so the Declare lines stay as they are. It holds only the functions that the code calls, and
 * answers them from this machine: /proc, statvfs and the mount table. The counter browser
 * (PdhVbGetOneCounterPath) is Debian's zenity.
 */
#include <ctype.h>
#include <dirent.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/statvfs.h>
#include <time.h>
#include <unistd.h>

#define PDH_CSTATUS_VALID_DATA 0
#define PDH_CSTATUS_NO_COUNTER ((int)0xC0000BB9)
#define PDH_CSTATUS_INVALID_DATA ((int)0xC0000BBA)
#define PDH_INVALID_HANDLE ((int)0xC0000BBC)
#define PERF_DETAIL_NOVICE 100
#define PERF_DETAIL_ADVANCED 200

/* ---------------------------------------------------------------- kernel32 */

typedef struct {
    int dwLength, dwMemoryLoad, dwTotalPhys, dwAvailPhys;
    int dwTotalPageFile, dwAvailPageFile, dwTotalVirtual, dwAvailVirtual;
} MEMORYSTATUS;

/* A "Key: n kB" line of a /proc status file, in bytes; -1 when absent. */
static long long proc_kb(const char *file, const char *key)
{
    char line[256];
    long long value = -1;
    size_t n = strlen(key);
    FILE *f = fopen(file, "r");
    if (!f) return -1;
    while (fgets(line, sizeof line, f))
        if (strncmp(line, key, n) == 0 && line[n] == ':') { value = atoll(line + n + 1) * 1024; break; }
    fclose(f);
    return value;
}

/* The structure's fields are 32-bit, as on 32-bit Windows: larger figures are held at INT_MAX. */
static int clamp32(long long v) { return v > 0x7FFFFFFF ? 0x7FFFFFFF : v < 0 ? 0 : (int)v; }

void GlobalMemoryStatus(MEMORYSTATUS *m)
{
    long long total = proc_kb("/proc/meminfo", "MemTotal"), avail = proc_kb("/proc/meminfo", "MemAvailable");
    long long swap = proc_kb("/proc/meminfo", "SwapTotal"), swapFree = proc_kb("/proc/meminfo", "SwapFree");
    long long vm = proc_kb("/proc/self/status", "VmSize");
    m->dwLength = sizeof *m;
    m->dwMemoryLoad = total > 0 ? (int)((total - avail) * 100 / total) : 0;
    m->dwTotalPhys = clamp32(total);
    m->dwAvailPhys = clamp32(avail);
    m->dwTotalPageFile = clamp32(total + swap);
    m->dwAvailPageFile = clamp32(avail + swapFree);
    m->dwTotalVirtual = 0x7FFE0000;
    m->dwAvailVirtual = clamp32(0x7FFE0000LL - vm);
}

/* The mount table's entry for a root path: its device and file system type. */
static int find_mount(const char *root, char *dev, char *type)
{
    char line[1024], d[512], mnt[512], t[128];
    int found = 0;
    size_t n = strlen(root);
    FILE *f = fopen("/proc/mounts", "r");
    if (!f) return 0;
    while (fgets(line, sizeof line, f))
        if (sscanf(line, "%511s %511s %127s", d, mnt, t) == 3 &&
            (strcmp(mnt, root) == 0 || (n > 1 && root[n - 1] == '/' && strncmp(mnt, root, n - 1) == 0 && mnt[n - 1] == 0))) {
            strcpy(dev, d); strcpy(type, t); found = 1;
        }
    fclose(f);
    return found;
}

static int in_list(const char *word, const char *const *list)
{
    for (; *list; list++) if (strcmp(word, *list) == 0) return 1;
    return 0;
}

/* DRIVE_NO_ROOT_DIR 1, REMOVABLE 2, FIXED 3, REMOTE 4, CDROM 5, RAMDISK 6. */
int GetDriveType(const char *root)
{
    static const char *const remote[] = {"nfs", "nfs4", "cifs", "smbfs", "smb3", "sshfs", "fuse.sshfs", "9p", 0};
    static const char *const cdrom[] = {"iso9660", "udf", 0};
    static const char *const ram[] = {"tmpfs", "ramfs", "devtmpfs", 0};
    char dev[512], type[128], path[600];
    FILE *f;
    if (!root || !find_mount(root, dev, type)) return 1;
    if (in_list(type, remote)) return 4;
    if (in_list(type, cdrom)) return 5;
    if (in_list(type, ram)) return 6;
    if (strncmp(dev, "/dev/", 5) == 0) {
        snprintf(path, sizeof path, "/sys/class/block/%s/removable", dev + 5);
        if ((f = fopen(path, "r"))) {
            int removable = fgetc(f) == '1';
            fclose(f);
            if (removable) return 2;
        }
    }
    return 3;
}

int GetVolumeInformation(const char *root, char *volName, int volSize, int *serial, int *maxComponent,
                         int flags, char *fsName, int fsSize)
{
    char dev[512], type[128], link[1024], target[1024];
    struct statvfs st;
    struct dirent *e;
    DIR *d;
    (void)flags;
    if (!root || statvfs(root, &st) != 0 || !find_mount(root, dev, type)) return 0;
    if (volName && volSize > 0) {
        volName[0] = 0;
        /* The label is the /dev/disk/by-label link that points at the mounted device. */
        if ((d = opendir("/dev/disk/by-label"))) {
            while ((e = readdir(d))) {
                ssize_t n;
                snprintf(link, sizeof link, "/dev/disk/by-label/%s", e->d_name);
                if (e->d_name[0] == '.' || (n = readlink(link, target, sizeof target - 1)) < 0) continue;
                target[n] = 0;
                if (strcmp(strrchr(target, '/') ? strrchr(target, '/') + 1 : target, strrchr(dev, '/') ? strrchr(dev, '/') + 1 : dev) == 0)
                    snprintf(volName, volSize, "%s", e->d_name);
            }
            closedir(d);
        }
    }
    if (serial) *serial = (int)st.f_fsid;
    if (maxComponent) *maxComponent = (int)st.f_namemax;
    if (fsName && fsSize > 0) snprintf(fsName, fsSize, "%s", type);
    return 1;
}

int GetDiskFreeSpaceEx(const char *root, long long *available, long long *capacity, long long *freeBytes)
{
    struct statvfs st;
    if (!root || statvfs(root, &st) != 0) return 0;
    if (available) *available = (long long)st.f_bavail * st.f_frsize;
    if (capacity) *capacity = (long long)st.f_blocks * st.f_frsize;
    if (freeBytes) *freeBytes = (long long)st.f_bfree * st.f_frsize;
    return 1;
}

/* ---------------------------------------------------------------- PDH */

enum kind { CPU0_TIME, CPU_TOTAL_TIME, PROCESSES, THREADS, COMMITTED, CONTEXT_SWITCHES };

/* The counter paths that this stand-in computes, with PDH's detail level of each. */
static const struct { const char *path; enum kind kind; int rate, detail; } known[] = {
    {"\\Processor(0)\\% Processor Time", CPU0_TIME, 1, PERF_DETAIL_NOVICE},
    {"\\Processor(_Total)\\% Processor Time", CPU_TOTAL_TIME, 1, PERF_DETAIL_NOVICE},
    {"\\System\\Processes", PROCESSES, 0, PERF_DETAIL_NOVICE},
    {"\\Process(_total)\\Thread Count", THREADS, 0, PERF_DETAIL_ADVANCED},
    {"\\Memory\\Committed Bytes", COMMITTED, 0, PERF_DETAIL_NOVICE},
    {"\\System\\Context Switches/Sec", CONTEXT_SWITCHES, 1, PERF_DETAIL_ADVANCED},
};
#define KNOWN (int)(sizeof known / sizeof known[0])

/* Raw figures of one collection: counts, or (for rates) a running total and its time base. */
typedef struct { double value, base; } sample;

#define MAX_QUERIES 64
#define MAX_COUNTERS 1024
static struct { int open; } queries[MAX_QUERIES];
static struct { int query, known, collections; sample prev, cur; } counters[MAX_COUNTERS];
static int counterCount;

static double now_seconds(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return ts.tv_sec + ts.tv_nsec / 1e9;
}

/* The first /proc/stat line that begins with key, its numbers in v; returns how many. */
static int proc_stat(const char *key, unsigned long long *v, int max)
{
    char line[1024];
    int n = 0;
    size_t len = strlen(key);
    FILE *f = fopen("/proc/stat", "r");
    if (!f) return 0;
    while (fgets(line, sizeof line, f))
        if (strncmp(line, key, len) == 0 && line[len] == ' ') {
            char *p = line + len;
            while (n < max) {
                char *end;
                unsigned long long x = strtoull(p, &end, 10);
                if (end == p) break;
                v[n++] = x;
                p = end;
            }
            break;
        }
    fclose(f);
    return n;
}

static sample read_sample(enum kind kind)
{
    sample s = {0, 0};
    unsigned long long v[10] = {0};
    char line[256];
    FILE *f;
    DIR *d;
    struct dirent *e;
    switch (kind) {
    case CPU0_TIME:
    case CPU_TOTAL_TIME: {
        /* user nice system idle iowait irq softirq steal: busy time over all time. */
        int i, n = proc_stat(kind == CPU0_TIME ? "cpu0" : "cpu", v, 8);
        for (i = 0; i < n; i++) s.base += v[i];
        s.value = s.base - v[3] - v[4];
        break;
    }
    case PROCESSES:
        if ((d = opendir("/proc"))) {
            while ((e = readdir(d))) if (isdigit((unsigned char)e->d_name[0])) s.value++;
            closedir(d);
        }
        break;
    case THREADS:
        /* The fourth field of /proc/loadavg is "running/all threads". */
        if ((f = fopen("/proc/loadavg", "r"))) {
            if (fgets(line, sizeof line, f) && strchr(line, '/')) s.value = atof(strchr(line, '/') + 1);
            fclose(f);
        }
        break;
    case COMMITTED:
        s.value = (double)proc_kb("/proc/meminfo", "Committed_AS");
        break;
    case CONTEXT_SWITCHES:
        proc_stat("ctxt", v, 1);
        s.value = (double)v[0];
        s.base = now_seconds();
        break;
    }
    return s;
}

int PdhOpenQuery(int reserved, int userData, int *hQuery)
{
    int i;
    (void)reserved; (void)userData;
    for (i = 1; i < MAX_QUERIES; i++)
        if (!queries[i].open) { queries[i].open = 1; *hQuery = i; return PDH_CSTATUS_VALID_DATA; }
    return PDH_INVALID_HANDLE;
}

int PdhCloseQuery(int hQuery)
{
    int i;
    if (hQuery <= 0 || hQuery >= MAX_QUERIES || !queries[hQuery].open) return PDH_INVALID_HANDLE;
    queries[hQuery].open = 0;
    for (i = 1; i <= counterCount; i++) if (counters[i].query == hQuery) counters[i].query = 0;
    return PDH_CSTATUS_VALID_DATA;
}

int PdhVbAddCounter(int hQuery, const char *path, int *hCounter)
{
    int k;
    *hCounter = 0;
    if (hQuery <= 0 || hQuery >= MAX_QUERIES || !queries[hQuery].open) return PDH_INVALID_HANDLE;
    for (k = 0; k < KNOWN; k++)
        if (path && strcasecmp(path, known[k].path) == 0) {
            if (counterCount + 1 >= MAX_COUNTERS) return PDH_INVALID_HANDLE;
            counterCount++;
            counters[counterCount].query = hQuery;
            counters[counterCount].known = k;
            counters[counterCount].collections = 0;
            *hCounter = counterCount;
            return PDH_CSTATUS_VALID_DATA;
        }
    return PDH_CSTATUS_NO_COUNTER;
}

int PdhCollectQueryData(int hQuery)
{
    int i;
    if (hQuery <= 0 || hQuery >= MAX_QUERIES || !queries[hQuery].open) return PDH_INVALID_HANDLE;
    for (i = 1; i <= counterCount; i++)
        if (counters[i].query == hQuery) {
            counters[i].prev = counters[i].cur;
            counters[i].cur = read_sample(known[counters[i].known].kind);
            counters[i].collections++;
        }
    return PDH_CSTATUS_VALID_DATA;
}

/* A rate counter needs two collections; a count is valid after the first. */
double PdhVbGetDoubleCounterValue(int hCounter, int *status)
{
    double dv, db;
    enum kind kind;
    if (hCounter <= 0 || hCounter > counterCount || !counters[hCounter].query) { *status = PDH_INVALID_HANDLE; return 0; }
    if (!known[counters[hCounter].known].rate) {
        *status = counters[hCounter].collections ? PDH_CSTATUS_VALID_DATA : PDH_CSTATUS_INVALID_DATA;
        return counters[hCounter].cur.value;
    }
    dv = counters[hCounter].cur.value - counters[hCounter].prev.value;
    db = counters[hCounter].cur.base - counters[hCounter].prev.base;
    if (counters[hCounter].collections < 2 || db <= 0) { *status = PDH_CSTATUS_INVALID_DATA; return 0; }
    *status = PDH_CSTATUS_VALID_DATA;
    kind = known[counters[hCounter].known].kind;
    return kind == CPU0_TIME || kind == CPU_TOTAL_TIME ? 100.0 * dv / db : dv / db;
}

/*
 * PDH's "browse counters" dialog: zenity lists the counters up to the detail level; the chosen
 * path goes into the buffer and its length is returned, 0 on cancel.
 */
int PdhVbGetOneCounterPath(char *buffer, int length, int detailLevel, const char *caption)
{
    char command[2048], chosen[512];
    int k, n = 0;
    FILE *p;
    n = snprintf(command, sizeof command, "zenity --list --title='%s' --text='Detail level %d' --column=Counter",
                 caption ? caption : "", detailLevel);
    for (k = 0; k < KNOWN; k++)
        if (known[k].detail <= detailLevel)
            n += snprintf(command + n, sizeof command - n, " '%s'", known[k].path);
    snprintf(command + n, sizeof command - n, " 2>/dev/null");
    if (!(p = popen(command, "r"))) return 0;
    if (!fgets(chosen, sizeof chosen, p)) chosen[0] = 0;
    if (pclose(p) != 0) return 0;
    chosen[strcspn(chosen, "\r\n")] = 0;
    n = (int)strlen(chosen);
    if (n == 0 || n >= length) return 0;
    memcpy(buffer, chosen, n);
    return n;
}
