#!/usr/bin/env bash
# Builds and starts the site on 127.0.0.1:8080, runs the tests against it, then stops it.
cd "$(dirname "$0")"
./start.sh & site=$!
for i in $(seq 120); do
    [ "$(curl -so /dev/null -w '%{http_code}' http://127.0.0.1:8080/WebComponent/PdfViewer/ShowPDF.aspx)" = 404 ] && break
    sleep 1
done
dotnet test tests; status=$?
kill $site; wait $site
exit $status
