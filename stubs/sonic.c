/* Plain stand-in for the game (sonic.exe), which can't be had here; it has no game logic.
 * It maps, at the game's own addresses, the memory the trainer reads and writes, fills it as
 * the game would be, and reads lines on standard input until end of input:
 *   level L A   sets the current level and act
 *   dump        prints level, act, player 1's X Y Z, each character slot and each chao
 * Run as `sonic us` or `sonic eu` for the EXE version (EU/no-cd slots are &H50 higher). */
#include <stdint.h>
#include <stdio.h>
#include <string.h>
#include <sys/mman.h>

#define CODE_START 0x4157F5u
#define CODE_END (0x4B6090u + 0x50 + 4)
#define LEVEL 0x3B22DCCu
#define ACT 0x3B22DECu
#define P1_POINTER 0x3B42E10u
#define P1_OBJECT 0x3B60000u
#define CHAO_START 0x3C8888Au
#define CHAO_SIZE 0x800u
#define CHAO_COUNT 24
#define DATA_END (CHAO_START + CHAO_COUNT * CHAO_SIZE)

#define AT(type, address) (*(type *)(uintptr_t)(address))

/* The nine slots in CharSwitch's order, the character each holds, and the US values of
 * Sonic, Tails, Knuckles, Amy, Gamma and Big. */
static const uint32_t slots[9] = {0x4157F5, 0x41585F, 0x415825, 0x4158B8, 0x4158E0,
                                  0x41588F, 0x47EDC1, 0x47DA1C, 0x4B6090};
static const int slot_character[9] = {0, 1, 2, 3, 4, 5, 1, 0, 2};
static const uint32_t values[6] = {4827568, 4593408, 4695920, 4762608, 4731952, 4786688};

static int map(uint32_t start, uint32_t end)
{
    uintptr_t page = start & ~(uintptr_t)0xFFF;
    void *p = mmap((void *)page, end - page, PROT_READ | PROT_WRITE,
                   MAP_PRIVATE | MAP_ANONYMOUS | MAP_FIXED_NOREPLACE, -1, 0);
    return p == (void *)page;
}

int main(int argc, char **argv)
{
    int eu = argc == 2 && strcmp(argv[1], "eu") == 0;
    if (argc != 2 || (!eu && strcmp(argv[1], "us") != 0)) {
        fprintf(stderr, "usage: %s us|eu\n", argv[0]);
        return 2;
    }
    if (!map(CODE_START, CODE_END) || !map(LEVEL, DATA_END)) {
        perror("mmap");
        return 1;
    }
    uint32_t shift = eu ? 0x50 : 0;
    for (int i = 0; i < 9; i++)
        AT(uint32_t, slots[i] + shift) = values[slot_character[i]] + shift;
    AT(uint16_t, LEVEL) = 1;
    AT(uint32_t, P1_POINTER) = P1_OBJECT;
    for (int i = 0; i < CHAO_COUNT; i++) {
        /* Names are stored 32 below their characters, ended by a zero byte when shorter
         * than 7. */
        char name[8];
        int n = snprintf(name, sizeof name, "Chao%d", i + 1);
        for (int j = 0; j < n; j++)
            AT(uint8_t, CHAO_START + i * CHAO_SIZE + j) = name[j] - 0x20;
        AT(uint16_t, CHAO_START + i * CHAO_SIZE + 0x26) = 100 * (i + 1);
    }

    char line[256];
    int level, act;
    while (fgets(line, sizeof line, stdin)) {
        if (sscanf(line, "level %d %d", &level, &act) == 2) {
            AT(uint16_t, LEVEL) = level;
            AT(uint8_t, ACT) = act;
        } else if (strncmp(line, "dump", 4) == 0) {
            uint32_t p1 = AT(uint32_t, P1_POINTER);
            printf("level %d %d\n", AT(uint16_t, LEVEL), AT(uint8_t, ACT));
            printf("p1 %g %g %g\n", AT(float, p1 + 32), AT(float, p1 + 36), AT(float, p1 + 40));
            for (int i = 0; i < 9; i++)
                printf("slot %X %u\n", slots[i] + shift, AT(uint32_t, slots[i] + shift));
            for (int i = 0; i < CHAO_COUNT; i++) {
                char name[8] = {0};
                for (int j = 0; j < 7 && AT(uint8_t, CHAO_START + i * CHAO_SIZE + j); j++)
                    name[j] = AT(uint8_t, CHAO_START + i * CHAO_SIZE + j) + 0x20;
                printf("chao %d %s %u\n", i, name, AT(uint16_t, CHAO_START + i * CHAO_SIZE + 0x26));
            }
        }
        fflush(stdout);
    }
    return 0;
}
