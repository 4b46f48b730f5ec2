/*
 * jetio-device: a plain stand-in for a networked I/O module (a device that is not here).
 * A Modbus/TCP server on 127.0.0.1, through libmodbus, holding one module's registers; the
 * register map is in jetio.h. Its inputs come from its command line and its standard input:
 *   jetio-device port=5020 name=JetIO6512 fw=1.00 range=0x23 status=0x0f ai0=21 ai1=-5 cjc=25 di=0x21
 * A line such as "ai0=30" or "di=0x3fff" on standard input changes an input while it runs,
 * answered by "ok" or "bad setting".
 * AI and CJC values are whole numbers (signed 16-bit); di is the DI0-DI13 bit pattern.
 */
#include "jetio.h"
#include <errno.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>
#include <sys/select.h>

static modbus_mapping_t *map;
static int port = MODBUS_TCP_DEFAULT_PORT;

static void set_text(int addr, const char *text)
{
    int i, n = (int)strlen(text);
    for (i = 0; i < 2 * TEXT_REGS; i += 2)
        map->tab_input_registers[addr + i / 2] =
            (uint16_t)((i < n ? (unsigned char)text[i] : 0) << 8 | (i + 1 < n ? (unsigned char)text[i + 1] : 0));
}

/* Applies one "key=value"; returns -1 for anything it does not know. */
static int apply(char *setting)
{
    char *value = strchr(setting, '='), *end;
    long n;
    int i;
    if (!value)
        return -1;
    *value++ = 0;
    if (strcmp(setting, "name") == 0 || strcmp(setting, "fw") == 0) {
        set_text(setting[0] == 'n' ? IR_NAME : IR_FIRMWARE, value);
        return 0;
    }
    n = strtol(value, &end, 0);
    if (end == value || *end)
        return -1;
    if (strcmp(setting, "port") == 0)
        port = (int)n;
    else if (strcmp(setting, "range") == 0)
        map->tab_registers[HR_RANGE] = (uint16_t)n;
    else if (strcmp(setting, "status") == 0)
        map->tab_registers[HR_STATUS] = (uint16_t)n;
    else if (strcmp(setting, "cjc") == 0)
        map->tab_input_registers[IR_CJC] = (uint16_t)n;
    else if (strcmp(setting, "di") == 0)
        for (i = 0; i < DI_COUNT; i++)
            map->tab_input_bits[i] = n >> i & 1;
    else if (strncmp(setting, "ai", 2) == 0 && setting[2] >= '0' && setting[2] < '0' + AI_COUNT && !setting[3])
        map->tab_input_registers[IR_AI + setting[2] - '0'] = (uint16_t)n;
    else
        return -1;
    return 0;
}

int main(int argc, char **argv)
{
    uint8_t query[MODBUS_TCP_MAX_ADU_LENGTH];
    char line[256], name[2 * TEXT_REGS + 1];
    modbus_t *ctx;
    fd_set all, ready;
    int i, fd, server, maxfd, range;

    map = modbus_mapping_new(DO_COUNT, DI_COUNT, HR_COUNT, IR_COUNT);
    set_text(IR_NAME, "JetIO");
    set_text(IR_FIRMWARE, "1.00");
    map->tab_registers[HR_RANGE] = 0x20;
    for (i = 1; i < argc; i++)
        if (apply(argv[i]) != 0) {
            fprintf(stderr, "jetio-device: bad setting %s\n", argv[i]);
            return 2;
        }
    for (i = 0; i < 2 * TEXT_REGS; i++)
        name[i] = (char)(map->tab_input_registers[IR_NAME + i / 2] >> (i % 2 ? 0 : 8));
    name[2 * TEXT_REGS] = 0;
    range = map->tab_registers[HR_RANGE];
    if (strstr(name, "6512") && (range < 0x20 || range > 0x28)) {
        fprintf(stderr, "jetio-device: a JetIO6512's range is a gain code 0x20-0x28\n");
        return 2;
    }

    ctx = modbus_new_tcp("127.0.0.1", port);
    server = ctx ? modbus_tcp_listen(ctx, 16) : -1;
    if (server == -1) {
        fprintf(stderr, "jetio-device: cannot listen on 127.0.0.1:%d: %s\n", port, modbus_strerror(errno));
        return 1;
    }
    printf("jetio-device: %s listening on 127.0.0.1:%d\n", name, port);
    fflush(stdout);

    FD_ZERO(&all);
    FD_SET(server, &all);
    FD_SET(STDIN_FILENO, &all);
    maxfd = server;
    for (;;) {
        ready = all;
        if (select(maxfd + 1, &ready, NULL, NULL, NULL) == -1) {
            if (errno == EINTR)
                continue;
            return 1;
        }
        for (fd = 0; fd <= maxfd; fd++) {
            if (!FD_ISSET(fd, &ready))
                continue;
            if (fd == STDIN_FILENO) {
                if (!fgets(line, sizeof line, stdin)) {
                    FD_CLR(STDIN_FILENO, &all);
                    continue;
                }
                line[strcspn(line, "\r\n")] = 0;
                puts(apply(line) == 0 ? "ok" : "bad setting");
                fflush(stdout);
            } else if (fd == server) {
                int client = modbus_tcp_accept(ctx, &server);
                if (client != -1) {
                    FD_SET(client, &all);
                    if (client > maxfd)
                        maxfd = client;
                }
            } else {
                int rc;
                modbus_set_socket(ctx, fd);
                rc = modbus_receive(ctx, query);
                if (rc > 0)
                    modbus_reply(ctx, query, rc, map);
                else if (rc == -1) {
                    close(fd);
                    FD_CLR(fd, &all);
                }
            }
        }
    }
}
