# Builds DalveLin with its stand-ins from stubs/ (see README.md), runs the tests, starts it.
STANDIN = stubs/ftd2xx/libftd2xx.so
XUNIT = $(shell dotnet nuget locals global-packages --list | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
XVFB = xvfb-run -a -s "-screen 0 1600x1000x24"

build: $(STANDIN)
	dotnet build tests/DalveLin.Tests.vbproj

$(STANDIN): stubs/ftd2xx/ftd2xx.c
	gcc -Wall -shared -fPIC -o $@ $<

# Ends with the line "N passed, N failed".
test: build
	LD_LIBRARY_PATH=$(CURDIR)/stubs/ftd2xx $(XVFB) mono $(XUNIT) tests/bin/Debug/net48/DalveLin.Tests.dll \
		-noshadow -appdomains denied -parallel none > tests/bin/run.log 2>&1; status=$$?; cat tests/bin/run.log; \
	awk '/Total:/ { gsub(",", ""); print $$3 - $$5 - $$7 - $$9 " passed, " $$5 + $$7 " failed" }' tests/bin/run.log; \
	exit $$status

run: build
	LD_LIBRARY_PATH=$(CURDIR)/stubs/ftd2xx mono src/bin/Debug/net48/DalveLin.exe

.PHONY: build test run
