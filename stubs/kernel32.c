/* Small replacement for kernel32.dll, a Windows DLL that can't be had here. Mono loads this
 * libkernel32.so for the trainer's Declare ... Lib "kernel32" when LD_LIBRARY_PATH holds stubs/.
 * Only the functions the memory module declares: they read and write another process's
 * memory through /proc/<pid>/mem, and a process handle is that file's descriptor. */
#include <fcntl.h>
#include <stdint.h>
#include <stdio.h>
#include <unistd.h>

void *OpenProcess(int access, int inherit, int pid)
{
    char path[32];
    snprintf(path, sizeof path, "/proc/%d/mem", pid);
    int fd = open(path, O_RDWR);
    return fd < 0 ? NULL : (void *)(intptr_t)fd;
}

int ReadProcessMemory(void *process, uintptr_t address, void *buffer, size_t size, size_t *done)
{
    ssize_t n = pread((int)(intptr_t)process, buffer, size, (off_t)address);
    if (done)
        *done = n < 0 ? 0 : (size_t)n;
    return n == (ssize_t)size;
}

int WriteProcessMemory(void *process, uintptr_t address, const void *buffer, size_t size, size_t *done)
{
    ssize_t n = pwrite((int)(intptr_t)process, buffer, size, (off_t)address);
    if (done)
        *done = n < 0 ? 0 : (size_t)n;
    return n == (ssize_t)size;
}
