/*
 * Stand-in for the modules' Windows DLLs (JetIOAPIr.dll and the JetIO65xxr.dll module
 * libraries) and for the module itself: what their C sources share.
 *
 * The module's register map, as jetio-device holds it and the libraries read and write it:
 *   coils (01)              0-7    DO0-DO7
 *   discrete inputs (02)    0-13   DI0-DI13
 *   holding registers (03)  0      watchdog on (1) or off (0)
 *                           1      channel status, bit n = channel n enabled
 *                           2      input range code
 *                           3-4    watchdog timer in seconds (float)
 *                           10-17  AO0-AO3 outputs (float each)
 *                           20-27  AO0-AO3 power-on values (float each)
 *                           30-36  AO config block, 13 bytes, two a register, low byte first
 *                           40     DO power-on pattern
 *                           41     DO safe pattern
 *   input registers (04)    0-7    AI0-AI7 (signed, in the module's units)
 *                           8      CJC value (signed)
 *                           16-23  module name, 16 characters, two a register, high byte first
 *                           24-31  firmware text, the same way
 */
#ifndef JETIO_H
#define JETIO_H

#include <modbus.h>

#define DO_COUNT 8
#define DI_COUNT 14
#define HR_WATCHDOG 0
#define HR_STATUS 1
#define HR_RANGE 2
#define HR_WDTIMER 3
#define HR_AO 10
#define HR_AO_POWERON 20
#define HR_AO_CONFIG 30
#define AO_CONFIG_SIZE 13
#define HR_DO_POWERON 40
#define HR_DO_SAFE 41
#define HR_COUNT 48
#define IR_AI 0
#define AI_COUNT 8
#define IR_CJC 8
#define IR_NAME 16
#define IR_FIRMWARE 24
#define TEXT_REGS 8
#define IR_COUNT 32

/* Return codes: 0 is success; a Modbus exception returns its own code (1-11). */
#define JETIO_ERR_PARAM 0x0C
#define JETIO_ERR_HANDLE 0x0D
#define JETIO_ERR_ADDRESS 0x0E
#define JETIO_ERR_IO 0x0F

/* Shared by every module library, from libJetIOAPIr.so. */
modbus_t *jetio_session(int hSession);
int jetio_code(int rc);
int jetio_read_holding(int hSession, int addr, int count, uint16_t *regs);
int jetio_read_input(int hSession, int addr, int count, uint16_t *regs);
int jetio_write_holding(int hSession, int addr, int count, const uint16_t *regs);
int jetio_get_value(int hSession, int addr, double *pdblValue);
int jetio_get_ai(int hSession, unsigned char byChId, double *pdblAI);
int jetio_get_byte(int hSession, int addr, unsigned char *pbyValue);
int jetio_set_status(int hSession, unsigned char byChId, unsigned char byStatus);
int SYS_ReadDiscreteModuleValues(int hSession, unsigned char byType, int nAddr, uint8_t *pcbData, int cbSize, int bitCount);
int SYS_WriteDiscreteModuleValues(int hSession, int nAddr, const uint8_t *pcbData, int cbSize, int bitCount, int bBroadcast);

#endif
