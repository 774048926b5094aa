#!/bin/sh
# Stand-in for the external batch programmers that FormBCM4554_debug starts through Shell, named by the
# settings BATCH_FLASHCAT (FlashCAT: the DSP's flash) and BATCH_PICKIT (PICkit: its microcontroller).
# Pick this script with the window's file buttons (an argument after it, e.g. "FLASHCAT", names the run).
# It records each run, time and arguments, in the file named by env var DORLANIX_FLASHER_LOG
# (default: dorlanix-flasher.log in the temporary folder) and ends with success.
log="${DORLANIX_FLASHER_LOG:-${TMPDIR:-/tmp}/dorlanix-flasher.log}"
echo "$(date '+%Y-%m-%d %H:%M:%S') programmed $*" >> "$log"
