export LD_LIBRARY_PATH := $(CURDIR)/stubs

stubs/libwinmm.so: stubs/winmm.c
	gcc -shared -fPIC -o $@ $<

test: stubs/libwinmm.so
	xvfb-run -a dotnet test tests

run: stubs/libwinmm.so
	dotnet build src
	mono src/bin/Debug/net48/WindowsApplication1.exe

.PHONY: test run
