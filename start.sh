#!/bin/sh
# Builds the program and starts it with the sample image sources in stubs/scanner.
cd "$(dirname "$0")" && dotnet build src -v q && SCANNER_SOURCES=stubs/scanner mono src/bin/Debug/net48/WindowsApplication1.exe
