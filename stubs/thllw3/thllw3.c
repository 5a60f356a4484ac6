/*
 * Stand-in for thllw3.dll, the terminal emulator's HLLAPI library, and for the host session
 * behind it (a command prompt on the host), which these machines lack. Built with gcc into
 * libthllw3.so beside each program that loads it.
 *
 * The host is the folder named by HLLAPI_HOST: its subfolders whose names begin with '$' are
 * volumes, their subfolders subvolumes, the files in those files; its file SYSINFO holds the
 * system name, Expand node number, current SYSnn, system number and software release, one a line.
 * Processor times come from this machine's /proc/stat.
 */
#include <dirent.h>
#include <pwd.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <time.h>
#include <unistd.h>

#define ROWS 24
#define COLS 80
#define SIZE (ROWS * COLS)

static char screen[SIZE];
static char line[SIZE];
static int cursor, length, row;

static void clear_screen(void)
{
    memset(screen, ' ', SIZE);
    cursor = length = 0;
}

static void put(int r, int c, const char *text, int width)
{
    for (int i = 0; text[i] && i < width && r < ROWS && c + i < COLS; i++)
        screen[r * COLS + c + i] = text[i];
}

static const char *host(void)
{
    const char *h = getenv("HLLAPI_HOST");
    return h ? h : "";
}

static int by_name(const void *a, const void *b)
{
    return strcmp(*(char *const *)a, *(char *const *)b);
}

/* The names in folder dir, sorted: subfolders when folders is set, else regular files;
   only those starting with '$' when volumes is set. */
static int list(const char *dir, int folders, int volumes, char **names, int most)
{
    DIR *d = opendir(dir);
    struct dirent *e;
    struct stat st;
    char path[4096];
    int n = 0;
    if (!d)
        return 0;
    while (n < most && (e = readdir(d))) {
        if (e->d_name[0] == '.' || (volumes && e->d_name[0] != '$'))
            continue;
        snprintf(path, sizeof path, "%s/%s", dir, e->d_name);
        if (stat(path, &st) == 0 && (folders ? S_ISDIR(st.st_mode) : S_ISREG(st.st_mode)))
            names[n++] = strdup(e->d_name);
    }
    closedir(d);
    qsort(names, n, sizeof *names, by_name);
    return n;
}

/* "$VOL.SUBVOL.FILE" as the path under the host folder. */
static void host_path(const char *name, char *path, size_t size)
{
    snprintf(path, size, "%s/%s", host(), name);
    for (char *p = path + strlen(host()) + 1; *p; p++)
        if (*p == '.')
            *p = '/';
}

static void format_time(unsigned long long ticks, char *text)
{
    unsigned long long ms = ticks * 1000 / sysconf(_SC_CLK_TCK);
    sprintf(text, "%llu:%02llu:%02llu.%03llu", ms / 3600000, ms / 60000 % 60, ms / 1000 % 60, ms % 1000);
}

static void peek(int cpu)
{
    FILE *f = fopen("/proc/stat", "r");
    char name[16], want[16], text[32];
    unsigned long long user, nice, system, idle, iowait, irq, softirq;
    int found = 0;
    sprintf(want, "cpu%d", cpu);
    while (f && !found && fscanf(f, "%15s %llu %llu %llu %llu %llu %llu %llu%*[^\n]", name, &user, &nice,
                                 &system, &idle, &iowait, &irq, &softirq) == 8)
        found = strcmp(name, want) == 0;
    if (f)
        fclose(f);
    if (!found) {
        put(row++, 0, "*ERROR*  Processor does not exist or is down", COLS);
        return;
    }
    sprintf(text, "Processor %d", cpu);
    put(row++, 0, text, COLS);
    put(row, 10, "PROCESSBUSY TIME", COLS);
    put(row, 30, "INTERRUPT TIME", COLS);
    put(row++, 50, "IDLE TIME", COLS);
    format_time(user + nice + system, text);
    put(row, 3, text, 18);
    format_time(irq + softirq, text);
    put(row, 26, text, 15);
    format_time(idle, text);
    put(row++, 46, text, 15);
}

static void sysinfo(void)
{
    static const char *labels[] = {"System name", "Expand node", "Current SYSnn", "System number", "Release"};
    char path[4096], value[COLS + 2];
    FILE *f;
    snprintf(path, sizeof path, "%s/SYSINFO", host());
    if (!(f = fopen(path, "r"))) {
        put(row++, 0, "*ERROR*  SYSINFO is missing", COLS);
        return;
    }
    for (int i = 0; i < 5; i++, row++) {
        if (!fgets(value, sizeof value, f))
            value[0] = 0;
        value[strcspn(value, "\r\n")] = 0;
        put(row, 0, labels[i], COLS);
        put(row, 15, value, 16);
    }
    fclose(f);
}

/* The names, 7 to a row at columns 5, 15, ... 65, from row 3 on. */
static void grid(const char *heading, const char *dir, int folders)
{
    char *names[7 * 20];
    int n = list(dir, folders, 0, names, 7 * 20);
    put(row++, 0, heading, COLS);
    for (int i = 0; i < n; i++) {
        put(row + i / 7, 4 + i % 7 * 10, names[i], 9);
        free(names[i]);
    }
    row += (n + 6) / 7;
}

static void info(const char *name)
{
    char path[4096], text[COLS + 1], *comma = strchr(name, ',');
    struct stat st;
    struct passwd *owner;
    if (comma)
        *comma = 0;
    host_path(name, path, sizeof path);
    put(row++, 0, name, COLS);
    row++;
    if (stat(path, &st) != 0) {
        put(row++, 4, "*ERROR*  File does not exist", 70);
        return;
    }
    sprintf(text, "EOF           %lld bytes", (long long)st.st_size);
    put(row++, 4, text, 70);
    strftime(text + sprintf(text, "MODIFIED      "), 40, "%Y-%m-%d %H:%M:%S", localtime(&st.st_mtime));
    put(row++, 4, text, 70);
    owner = getpwuid(st.st_uid);
    sprintf(text, "OWNER         %s (%u)", owner ? owner->pw_name : "?", (unsigned)st.st_uid);
    put(row++, 4, text, 70);
    sprintf(text, "SECURITY      %o", (unsigned)(st.st_mode & 0777));
    put(row++, 4, text, 70);
    row++;
}

static void run(void)
{
    char command[SIZE + 1], path[SIZE + 4096], arg[SIZE + 1], *names[ROWS];
    int cpu, n;
    memcpy(command, line, length);
    command[length] = 0;
    clear_screen();
    put(0, 0, "> ", 2);
    put(0, 2, command, COLS - 2);
    row = 1;
    if (sscanf(command, "peek /cpu %d/ time", &cpu) == 1)
        peek(cpu);
    else if (strcmp(command, "sysinfo") == 0)
        sysinfo();
    else if (strcmp(command, "fup vols") == 0) {
        put(row, 0, "Volume", COLS);
        put(row++, 53, "Biggest", COLS);
        n = list(host(), 1, 1, names, ROWS - 3);
        for (int i = 0; i < n; i++) {
            put(row++, 0, names[i], 10);
            free(names[i]);
        }
    } else if (sscanf(command, "fup subvols %s", arg) == 1) {
        host_path(arg, path, sizeof path);
        grid(arg, path, 1);
    } else if (sscanf(command, "fup files %s", arg) == 1) {
        host_path(arg, path, sizeof path);
        grid(arg, path, 0);
    } else if (sscanf(command, "fup info %s", arg) == 1)
        info(arg);
    else if (strcmp(command, "setprompt none") != 0)
        put(row++, 0, "*ERROR*  Unknown command", COLS);
    put(row < ROWS ? row : ROWS - 1, 0, "> ", 2);
}

/* The characters of s, decoded from UTF-8 (Chr(255) arrives as C3 BF). */
static void send_keys(const unsigned char *s)
{
    while (*s) {
        int c = *s++;
        if ((c & 0xE0) == 0xC0 && *s)
            c = (c & 0x1F) << 6 | (*s++ & 0x3F);
        if (c == 255) {
            int k = *s ? *s++ : 0;
            if (k == 46)
                clear_screen();
            else if (k == 71)
                cursor = 0;
        } else if (c == 13)
            run();
        else if (length < SIZE) {
            line[length++] = (char)c;
            if (cursor < SIZE)
                screen[cursor++] = (char)c;
        }
    }
}

int hllapi(int *fn, char *s, int *ln, int *rc)
{
    struct stat st;
    char text[SIZE + 1], *hit;
    switch (*fn) {
    case 1:
        *rc = stat(host(), &st) == 0 && S_ISDIR(st.st_mode) ? 0 : 1;
        if (*rc == 0)
            clear_screen();
        break;
    case 3:
        send_keys((const unsigned char *)s);
        *rc = 0;
        break;
    case 6:
    case 80:
        memcpy(text, screen, SIZE);
        text[SIZE] = 0;
        hit = strstr(text, s);
        if (*fn == 6)
            *ln = hit ? (int)(hit - text) + 1 : 0;
        *rc = *fn == 6 || hit ? 0 : 1;
        break;
    case 8:
        if (*rc < 1 || *ln < 0 || *rc - 1 + *ln > SIZE) {
            *rc = 1;
            break;
        }
        memcpy(s, screen + *rc - 1, *ln);
        *rc = 0;
        break;
    default: /* 2 disconnect, 9 session options */
        *rc = 0;
    }
    return *rc;
}
