# Builds the VZones stand-in (stubs/) and both cards, runs every test, and starts a card.
# The cards find the stand-in's libraries through LD_LIBRARY_PATH; MONO_IOMAP lets their
# backslash paths stand under Mono.
export LD_LIBRARY_PATH := $(CURDIR)/stubs:$(LD_LIBRARY_PATH)
export MONO_IOMAP := all
STUBS := stubs/libvzdapiold.so stubs/libvzdapi.so stubs/libuser32.so
WORLD ?= $(CURDIR)/example

.PHONY: stubs test run-vb run-nws
stubs: $(STUBS)

stubs/lib%.so: stubs/vzones.c
	gcc -shared -fPIC -O2 -o $@ $<

test: stubs
	xvfb-run -a dotnet test Blitz21.sln

run-vb: stubs
	dotnet build 001_Blitz21Card/src
	cd "$(WORLD)" && mono $(CURDIR)/001_Blitz21Card/src/bin/Debug/net48/Blitz21Card.exe

run-nws: stubs
	dotnet build 002_Blitz21CardNWS/src
	cd "$(WORLD)" && mono $(CURDIR)/002_Blitz21CardNWS/src/bin/Debug/net48/Blitz21CardNWS.exe
