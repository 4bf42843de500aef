# Builds the program, the stand-ins in stubs/ and the tests; `make test` runs the tests under Mono.
OUT := src/bin/Debug
TESTOUT := tests/bin/Debug
NATIVE := libLoadResources.so libuser32.so libmodemlines.so
PRELOAD := LD_PRELOAD=$(CURDIR)/stubs/native/bin/libmodemlines.so
MEMORY ?= /tmp/mb-memory
PACKAGES := $(or $(NUGET_PACKAGES),$(HOME)/.nuget/packages)
RUNNER := $(PACKAGES)/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
export MONO_IOMAP := all

all: build

build:
	dotnet build src/WelriNex.vbproj
	dotnet build tests/WelriNex.Tests.vbproj
	dotnet build stubs/MBDevice/MBDevice.vbproj
	$(MAKE) native

native: $(addprefix stubs/native/bin/,$(NATIVE))
	for d in $(OUT) $(TESTOUT); do cp stubs/native/bin/*.so $$d/; done

stubs/native/bin/lib%.so: stubs/native/%.c
	mkdir -p stubs/native/bin
	gcc -shared -fPIC -O2 -o $@ $< -ldl

test: build
	rm -rf /tmp/welrinex-test-home && mkdir -p /tmp/welrinex-test-home
	cd $(TESTOUT) && HOME=/tmp/welrinex-test-home $(PRELOAD) PATH=$(CURDIR)/stubs:$$PATH \
	  mono $(RUNNER) WelriNex.Tests.dll -noappdomain -parallel none -xml results.xml; status=$$?; \
	  sed -n 's/.*<assembly .* passed="\([0-9]*\)" failed="\([0-9]*\)" skipped="\([0-9]*\)".*/xunit: \1 passed, \2 failed, \3 skipped/p' results.xml; \
	  exit $$status

run: build
	cd $(OUT) && $(PRELOAD) PATH=$(CURDIR)/stubs:$$PATH mono WelriNex.exe

# The device stand-in, its memory in $(MEMORY), its line at /tmp/mb-host (type that into the port dialog).
device: build
	mono stubs/MBDevice/bin/Debug/MBDevice.exe $(MEMORY) $(DEVICE)

.PHONY: all build native test run device
