#!/bin/sh
# Stand-in for the report runtime's installer, which frmSismatKnisa's first run starts from the
# program folder. Printing here goes through the ReportViewer stand-in compiled into ShaotAvoda,
# so there is nothing to install.
exit 0
