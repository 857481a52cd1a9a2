# Builds the Axis.dll stand-in, both example programs and their tests, and runs them under Mono.
LIB := stubs/Axis/libAxis.so
VB_OUT := 001_AxisExampleVB/src/bin/Debug/net48
CS_OUT := 002_Example/src/Example/bin/Debug/net48
VB_TESTS := 001_AxisExampleVB/tests
CS_TESTS := 002_Example/tests
NUGET = $(shell dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
XUNIT = xvfb-run -a mono $(NUGET)xunit.runner.console/2.9.3/tools/net48/xunit.console.exe

.PHONY: test run-vb run-cs

$(LIB): stubs/Axis/Axis.c
	gcc -std=c99 -D_POSIX_C_SOURCE=200809L -Wall -O2 -shared -fPIC -o $@ $< -lm

test: $(LIB)
	dotnet build $(VB_TESTS)/AxisExampleVB.Tests.vbproj
	dotnet build $(CS_TESTS)/Example.Tests.csproj
	cp $(LIB) $(VB_TESTS)/bin/Debug/net48/
	cp $(LIB) $(CS_TESTS)/bin/Debug/net48/
	XDG_DATA_HOME=$$(mktemp -d) $(XUNIT) $(VB_TESTS)/bin/Debug/net48/AxisExampleVB.Tests.dll -parallel none -noshadow
	XDG_DATA_HOME=$$(mktemp -d) $(XUNIT) $(CS_TESTS)/bin/Debug/net48/Example.Tests.dll -parallel none -noshadow

run-vb: $(LIB)
	dotnet build 001_AxisExampleVB/src/AxisExampleVB.vbproj
	cp $(LIB) $(VB_OUT)/
	cd $(VB_OUT) && mono AxisExampleVB.exe

run-cs: $(LIB)
	dotnet build 002_Example/src/Example/Example.csproj
	cp $(LIB) $(CS_OUT)/
	cd $(CS_OUT) && mono Example.exe
