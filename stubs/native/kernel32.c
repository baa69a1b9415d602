/* Stand-in for the Windows kernel32 library: only the functions vFit and VectorData call.
   CreateFileMappingA makes a named mapping backed by the paging file a named POSIX shared memory object
   (shm_open "/NAME"), shared by every process that opens the same name; MapViewOfFile maps it.
   Mono loads this for Lib "kernel32"; Lib "Kernel32.dll" / "kernel32.dll" it sends to "__Internal" (the dllmap in
   /etc/mono/config), which finds these functions only once Lib "kernel32" has loaded this library, as
   VectorProBridge's CreateFileMapping does before its MapViewOfFile. */
#include <stdint.h>
#include <stdio.h>
#include <fcntl.h>
#include <unistd.h>
#include <sys/mman.h>
#include <sys/stat.h>

/* Returns the mapping's handle (the object's descriptor + 1), or 0 when it can't be made. */
intptr_t CreateFileMappingA(intptr_t file, void *attributes, int protect, unsigned int sizeHigh, unsigned int sizeLow, const char *name)
{
    char path[256];
    struct stat st;
    off_t size = ((off_t)sizeHigh << 32) | sizeLow;
    snprintf(path, sizeof path, "/%s", name ? name : "");
    int fd = shm_open(path, O_RDWR | O_CREAT, 0666);
    if (fd < 0) return 0;
    if (fstat(fd, &st) == 0 && st.st_size < size && ftruncate(fd, size) != 0) { close(fd); return 0; }
    return fd + 1;
}

/* Maps the mapping read/write; 0 bytes maps all of it. Returns the address, or 0 on failure. */
void *MapViewOfFile(intptr_t mapping, unsigned int access, unsigned int offsetHigh, unsigned int offsetLow, unsigned int bytes)
{
    struct stat st;
    int fd = (int)mapping - 1;
    off_t offset = ((off_t)offsetHigh << 32) | offsetLow;
    if (fstat(fd, &st) != 0) return 0;
    size_t length = bytes ? bytes : (size_t)(st.st_size - offset);
    void *view = mmap(0, length, PROT_READ | PROT_WRITE, MAP_SHARED, fd, offset);
    return view == MAP_FAILED ? 0 : view;
}

int SetProcessWorkingSetSize(void *process, intptr_t minimum, intptr_t maximum) { return 1; }
