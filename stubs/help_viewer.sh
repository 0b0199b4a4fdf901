#!/bin/bash
# Help viewer for Mono's Help.ShowHelp (MONO_HELP_VIEWER): turns the Windows-style path the
# program passes (backslashes) into a Linux one and opens the .chm in xchm.
exec xchm "${1//\\//}"
